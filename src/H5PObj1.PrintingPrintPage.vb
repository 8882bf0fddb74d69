' Renders the house master-data sheet for the house shown in this form onto one print page. The
' page starts with a header: the user's address block, a centred and underlined title with the
' date and page number, and the house line. When room remains, it goes on with the owner, status,
' bank, reserve, house-data, allocation and extra-charge blocks, all read straight from the form's
' controls. Every position is in millimetres and flows through the shared H5PKonst fields XPos,
' XPos1 and YPos, which each block moves down by HDruZeilenhoehe before it draws, so the order of
' the blocks fixes the layout. H5PALLG2.SubDruVorbereitung runs before any drawing, and the two
' fonts are copied from labels on Haus6Start.
Imports System.Drawing.Printing


Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles PrintDocument1.PrintPage. The print framework calls it once per page and calls it
    ''' again while e.HasMorePages is True on return. Each call starts again at the top, so the
    ''' header, the page counter and the height check run on every call; only the data blocks after
    ''' that check are conditional.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both fonts and the pen are created fresh on each call and disposed at the end of the
        ' Try, on both branches of the height check.
        Dim FontTitelFett, FontStandardNormal As Font
        Dim StiftLinie As Pen

10:
        ' Any exception in the body lands in the Catch at the bottom, which reports Err.Erl. The
        ' numeric labels 10, 20, 30, 70, 80, 90, 92 to 96, 98 and 100 in this method are what Erl
        ' returns, so an error is located only to the nearest label above it.
        Try

            ' With no house in the object list the user gets a message and the handler returns
            ' before any font or pen is created. e.HasMorePages keeps its default False, so the
            ' job ends with this page left blank.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("kein Haus zum Druck vorhanden !", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If


            ' Sets portrait on the document's default page settings on every call and records the
            ' same choice in the shared flag HDruckenLandscape, keeping the two in step.
            PrintDocument1.DefaultPageSettings.Landscape = False
            H5PKonst.HDruckenLandscape = False


            ' Called before any coordinate is used. The header below starts at whatever XPos and
            ' YPos hold after this call, since this method does not set them before the first
            ' DrawString.
            H5PALLG2.SubDruVorbereitung()

            ' From here on every coordinate, width and pen width is in millimetres, so constants
            ' such as 110, 100, +60, +75 or 0.3 are millimetre values on the page.
            e.Graphics.PageUnit = GraphicsUnit.Millimeter

            ' Copies name, size and style of the bold label on Haus6Start, so changing that
            ' label's font changes the print titles. Because a new Font object is built, disposing
            ' it at the end does not touch the label.
            FontTitelFett = New Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, _
            Haus6Start.LblDruSchriftFontBold.Font.Style)

            ' Same copy for the standard label; this font is used for every line except the title.
            FontStandardNormal = New Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, _
             Haus6Start.LblDruSchriftFontStandard.Font.Style)
            ' A black pen 0.3 mm wide, used for the title underline and all full-width rules.
            StiftLinie = New Pen(Color.Black, 0.3F)


            '------------------------------------------------------------------------
            '   Anwender
            '------------------------------------------------------------------------

20:
            ' Sender block: four name lines down the left at XPos, and in a second column at the
            ' absolute 110 mm the postal code with place, the street, the phone number and the
            ' e-mail address, each pair on the same YPos.
            e.Graphics.DrawString(H5PKonst.HAnwName1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' Postal code and place are joined with one space; neither is trimmed, so blanks held
            ' in the fields are printed as they are.
            e.Graphics.DrawString(H5PKonst.HAnwPLZ + " " + H5PKonst.HAnwOrt, FontStandardNormal, Brushes.Black, 110, H5PKonst.YPos)

            ' Each row step adds HDruZeilenhoehe to the shared YPos. With a line height of 5 mm
            ' and a start YPos of 20, the four sender rows sit at 20, 25, 30 and 35.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName2, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwStr, FontStandardNormal, Brushes.Black, 110, H5PKonst.YPos)

            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName3, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwTel, FontStandardNormal, Brushes.Black, 110, H5PKonst.YPos)

            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawString(H5PKonst.HAnwName4, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            e.Graphics.DrawString(H5PKonst.HAnwEMail, FontStandardNormal, Brushes.Black, 110, H5PKonst.YPos)


            '------------------------------------------------------------------------
            '   Stammdaten
            '------------------------------------------------------------------------

30:
            ' HTextUeb1 is both drawn and measured below, so the centring and the underline length
            ' follow this text if it is changed.
            H5PKonst.HTextUeb1 = "Haus-Stammdaten"

            ' Three line heights of space between the sender block and the title row.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe * 3
            ' Centres the title between the left margin and the date column. With XPosDatumSeite
            ' 170, HSysDruRandLinks 20 and a measured title width of 40, XPos = (170 + 20 - 40) \
            ' 2 = 75. The title then spans 75 to 115, and its middle, 95, is halfway between 20
            ' and 170. The \ operator makes this an integer division.
            H5PKonst.XPos = (H5PKonst.XPosDatumSeite + H5PKonst.HSysDruRandLinks - _
                 e.Graphics.MeasureString(H5PKonst.HTextUeb1, FontTitelFett, 0, StringFormat.GenericTypographic).Width) \ 2

            ' XPos1 keeps the title start because XPos is moved to the date column next, and the
            ' underline needs the start again.
            H5PKonst.XPos1 = H5PKonst.XPos
            e.Graphics.DrawString(H5PKonst.HTextUeb1, FontTitelFett, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)


            ' The date goes on the title's row, in the right-hand column at XPosDatumSeite.
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            e.Graphics.DrawString(H5PKonst.HTagesDatumTTMMJJJJ, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)


            ' Uses the same typographic measurement as the centring, so the underline runs exactly
            ' across the measured title width. In the example above it runs from 75 to 115, one
            ' line below the title.
            H5PKonst.HDruStriWeite = e.Graphics.MeasureString(H5PKonst.HTextUeb1, FontTitelFett, 0, StringFormat.GenericTypographic).Width
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            ' The underline is drawn at the new YPos from the title start kept in XPos1.
            e.Graphics.DrawLine(StiftLinie, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.XPos1 + H5PKonst.HDruStriWeite, H5PKonst.YPos)
            H5PKonst.XPos = H5PKonst.XPosDatumSeite
            ' SZ is raised on every call of this handler, so the first page prints Seite 1 only if
            ' SZ is 0 when printing begins. Nothing in this method resets it.
            H5PKonst.SZ = H5PKonst.SZ + 1
            ' The page number sits under the date, on the same row as the underline.
            e.Graphics.DrawString("Seite " & CStr(H5PKonst.SZ), FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

            '------------------------------------------------------------------------
            '   Zeile Haus-Nummer ..
            '------------------------------------------------------------------------


            H5PKonst.XPos = H5PKonst.HSysDruRandLinks
            ' Two line heights below the page number, starting again at the left margin.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe * 2
            ' CInt followed by CStr prints the house number as a whole number, so a text value
            ' such as 0012 prints as 12. A value CInt cannot convert raises an exception that ends
            ' in the Catch. Place and street are trimmed; the postal code is printed as entered.
            e.Graphics.DrawString("Haus Nr. " & CStr(CInt(H5PKonst.H6ObjNr)) & Space(1) & TxtObj1Tab0PLZ.Text & Space(1) & Trim(TxtObj1Tab0Ort.Text) & _
                                  Space(1) & Trim(TxtObj1Tab0Str.Text), FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
            ' The rule goes one line below the house line, from the left margin over
            ' HDruBlattWeiteGes millimetres.
            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
            e.Graphics.DrawLine(StiftLinie, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

            '------------------------------------------------------------------------
            '   Leerzeile
            '------------------------------------------------------------------------

            H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe


            ' Page-fit check after the header. With HDruBlattHoeheGes 280 and HDruZeilenhoehe 5
            ' the limit is 275: a YPos of 276 skips every data block and requests another page,
            ' while 275 draws them all. No later check follows, so once this test passes all
            ' blocks are drawn in full.
            If H5PKonst.YPos > H5PKonst.HDruBlattHoeheGes - H5PKonst.HDruZeilenhoehe Then


                ' The framework then calls this handler again. That call prints the header again,
                ' raises SZ once more and repeats this same test.
                e.HasMorePages = True
            Else


                '------------------------------------------------------------------------
                '   Haus-Anschrift
                '------------------------------------------------------------------------

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks

                ' This line uses the stored postal code HObjPLZ, whereas the house line above used
                ' the postal-code text box; place and street are trimmed as before.
                H5PKonst.HText1 = "Haus-Anschrift " + H5PKonst.HObjPLZ + Space(1) + Trim(TxtObj1Tab0Ort.Text) & _
                                                    Space(1) + Trim(TxtObj1Tab0Str.Text)
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   : Eigentümer. xxx 
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' Owner lines: each is a label caption joined directly to its text box with no
                ' separator, so any gap between caption and value has to come from the label text
                ' itself.
                H5PKonst.HText1 = LblObj1Tab0Eigen1.Text & TxtObj1Tab0Eigen1.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   : Eigentümer. xxx 
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' The second owner line follows the same caption-plus-value pattern.
                H5PKonst.HText1 = LblObj1Tab0Eigen2.Text & TxtObj1Tab0Eigen2.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   : Eigentümer Straße
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' The owner's street uses the same pattern, so the caption is again taken from its
                ' label.
                H5PKonst.HText1 = LblObj1Tab0EigenStr.Text & TxtObj1Tab0EigenStr.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   :  Land /PLZ / Ort.
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' Country, postal code and place are joined by single spaces after a fixed
                ' caption. Unlike the owner lines above, the caption here is a literal, not a
                ' label.
                H5PKonst.HText1 = "Hauseigentümer Land / PLZ / Ort " & _
                                    TxtObj1Tab0EigenLand.Text & Space(1) & _
                                    TxtObj1Tab0EigenPLZ.Text & Space(1) & _
                                    TxtObj1Tab0EigenOrt.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)


                '------------------------------------------------------------------------
                '   Z E I L E   : Telefon 1/ .2
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' Only the first phone number is trimmed before the single space, so blanks around
                ' the second number are printed as entered.
                H5PKonst.HText1 = LblObj1Tab0EigenTele12.Text & _
                                      Trim(TxtObj1Tab0EigenTele1.Text) & Space(1) & _
                                      TxtObj1Tab0EigenTele2.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   : Handy 1/ .2
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe


                ' The two mobile numbers follow the same pattern: the first is trimmed and the
                ' second is printed as entered.
                H5PKonst.HText1 = LblObj1Tab0EigenHandy12.Text & _
                                     Trim(TxtObj1Tab0EigenHandy1.Text) & Space(1) & _
                                     TxtObj1Tab0EigenHandy2.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   : nächste NK-Abrechnung
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' DTPObj1Tab0lNKAbr.Text is the date picker's displayed text, so the date prints
                ' in whatever format the control shows on screen.
                H5PKonst.HText1 = LblObj1Tab0lNKAbr.Text & _
                                    DTPObj1Tab0lNKAbr.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E   : Steuer-Id.-Nr.
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' The label caption is followed by the tax number exactly as typed.
                H5PKonst.HText1 = LblObj1Tab0UStIdNr.Text & _
                                    TxtObj1Tab0UStIdNr.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)


70:
                '------------------------------------------------------------------------
                '   Zeile  : Letzte Sollstellung ... letzte Buchung  ... letzte Sicherung
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe


                ' Status rows: the last debit entry at the left margin and the last booking at the
                ' absolute 100 mm share one line, and the last backup follows on the next line.
                ' All three values come from H5PKonst strings, not from controls on this form.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks

                H5PKonst.HText1 = "letzte Sollstellung " + H5PKonst.HObjlSoll
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = 100
                H5PKonst.HText1 = "letzte Buchung  " + H5PKonst.HObjlZahl
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks

                H5PKonst.HText1 = "letzte Sicherung  " + H5PKonst.HObjlSich
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Z E I L E       Strich
                '------------------------------------------------------------------------

80:
                ' One line down, then a full-width rule closing the address and status section.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                e.Graphics.DrawLine(StiftLinie, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

90:
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks

                '------------------------------------------------------------------------
                '   Zeile 1 - Hauptkonto = Bankverbindung 1
                '------------------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' Bank rows 1 to 6 share one layout measured from the left margin. The bank name
                ' comes first, then IBAN and BIC at +60. The start-date caption plus EUR follows
                ' at +135, the amount right-aligned to end at +185, and bev. starts at +185. With
                ' a 20 mm margin these are 20, 80, 155, 205 and 205.
                H5PKonst.HText1 = TxtObj1Tab1BkBez1.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                ' +60 is counted from the margin set just above, so changing HSysDruRandLinks
                ' shifts the whole row.
                H5PKonst.XPos = H5PKonst.XPos + 60
                H5PKonst.HText1 = TxtObj1Tab1BkIBAN1.Text & Space(1) & _
                                        TxtObj1Tab1BkBIC1.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                ' 75 mm further right; this x is also the base for the amount's right edge and the
                ' bev. marker.
                H5PKonst.XPos = H5PKonst.XPos + 75
                ' Prints the caption of the label LblObj1Tab1BkAnfDat1, not a text-box value,
                ' followed by two spaces and EUR.
                H5PKonst.HText1 = LblObj1Tab1BkAnfDat1.Text & "  EUR"

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)


                ' XPos1 is the right edge of the amount and is used only with the Far-aligned
                ' format. XPos stays at the caption column so the marker below can be placed from
                ' it.
                H5PKonst.XPos1 = H5PKonst.XPos + 50
                H5PKonst.HText1 = TxtObj1Tab1BkAnf1.Text

                ' With Far alignment the x value is the right edge of the text, so amounts of
                ' different lengths line up on their last digit. A new StringFormat is put into
                ' the shared H5PKonst.SF before each amount, so whatever SF held before is
                ' disposed and replaced.
                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)


                ' The marker starts at the same x where the amount ends, so it reads right after
                ' the last digit. When the box is unchecked nothing more is drawn and the row ends
                ' with the amount.
                If CheckObj1Tab1BevBk1.Checked = True Then
                    H5PKonst.XPos = H5PKonst.XPos + 50
                    H5PKonst.HText1 = "bev."
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If

                '------------------------------------------------------------------------
                '   Zeile 2 - Bankverbindung 2
                '------------------------------------------------------------------------
92:
                ' Row 2 resets XPos to the margin, because row 1 left it at the caption column or
                ' at the marker position.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab1BkBez2.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 60
                H5PKonst.HText1 = TxtObj1Tab1BkIBAN2.Text & Space(1) & _
                                        TxtObj1Tab1BkBIC2.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 75
                H5PKonst.HText1 = LblObj1Tab1BkAnfDat2.Text & "  EUR"

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.XPos + 50
                H5PKonst.HText1 = TxtObj1Tab1BkAnf2.Text

                ' The amount for row 2 again ends exactly at XPos1, so amounts of different
                ' lengths line up under row 1's amount.
                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                If CheckObj1Tab1BevBk2.Checked = True Then
                    H5PKonst.XPos = H5PKonst.XPos + 50
                    H5PKonst.HText1 = "bev."
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If

                '------------------------------------------------------------------------
                '   Zeile 3 - Bankverbindung 3
                '------------------------------------------------------------------------
93:
                ' Row 3 repeats the bank-row layout with the controls numbered 3, again starting
                ' from a reset XPos.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab1BkBez3.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 60
                H5PKonst.HText1 = TxtObj1Tab1BkIBAN3.Text & Space(1) & _
                                        TxtObj1Tab1BkBIC3.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 75
                H5PKonst.HText1 = LblObj1Tab1BkAnfDat3.Text & "  EUR"

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.XPos + 50
                H5PKonst.HText1 = TxtObj1Tab1BkAnf3.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                If CheckObj1Tab1BevBk3.Checked = True Then
                    H5PKonst.XPos = H5PKonst.XPos + 50
                    H5PKonst.HText1 = "bev."
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If

                '------------------------------------------------------------------------
                '   Zeile 4 - Bankverbindung 4
                '------------------------------------------------------------------------
94:
                ' Row 4 repeats the layout with the controls numbered 4.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab1BkBez4.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 60
                H5PKonst.HText1 = TxtObj1Tab1BkIBAN4.Text & Space(1) & _
                                        TxtObj1Tab1BkBIC4.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 75
                H5PKonst.HText1 = LblObj1Tab1BkAnfDat4.Text & "  EUR"

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.XPos + 50
                H5PKonst.HText1 = TxtObj1Tab1BkAnf4.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                If CheckObj1Tab1BevBk4.Checked = True Then
                    H5PKonst.XPos = H5PKonst.XPos + 50
                    H5PKonst.HText1 = "bev."
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If

                '------------------------------------------------------------------------
                '   Zeile 5 - Bankverbindung 5
                '------------------------------------------------------------------------
95:
                ' Row 5 repeats the layout with the controls numbered 5.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab1BkBez5.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 60
                H5PKonst.HText1 = TxtObj1Tab1BkIBAN5.Text & Space(1) & _
                                        TxtObj1Tab1BkBIC5.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 75
                H5PKonst.HText1 = LblObj1Tab1BkAnfDat5.Text & "  EUR"

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.XPos + 50
                H5PKonst.HText1 = TxtObj1Tab1BkAnf5.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                If CheckObj1Tab1BevBk5.Checked = True Then
                    H5PKonst.XPos = H5PKonst.XPos + 50
                    H5PKonst.HText1 = "bev."
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If


                '------------------------------------------------------------------------
                '   Zeile 6 - Bankverbindung 6
                '------------------------------------------------------------------------
96:
                ' Row 6 is the last bank row, with the controls numbered 6. XPos is left at its
                ' column or marker position, but the next block resets it.
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab1BkBez6.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 60
                H5PKonst.HText1 = TxtObj1Tab1BkIBAN6.Text & Space(1) & _
                                        TxtObj1Tab1BkBIC6.Text

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos = H5PKonst.XPos + 75
                H5PKonst.HText1 = LblObj1Tab1BkAnfDat6.Text & "  EUR"

                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = H5PKonst.XPos + 50
                H5PKonst.HText1 = TxtObj1Tab1BkAnf6.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                If CheckObj1Tab1BevBk6.Checked = True Then
                    H5PKonst.XPos = H5PKonst.XPos + 50
                    H5PKonst.HText1 = "bev."
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                End If


                ' A blank line after the bank rows; it is added whether or not the reserve block
                ' follows.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' The four reserve rows print only when HObjEM equals "E". Any other value skips
                ' straight to the rule below, so the rule and everything after it sit four lines
                ' higher.
                If H5PKonst.HObjEM = "E" Then
                    '------------------------------------------------------------------------
                    '   Rückst. 1
                    '------------------------------------------------------------------------
                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    ' Each reserve row steps down first. It then draws the name at the margin, EUR
                    ' at +35, and the amount right-aligned to end at +65. With a 20 mm margin
                    ' these are 20, 55 and 85.
                    H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                    H5PKonst.HText1 = TxtObj1Tab0RueckBez1.Text
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos = H5PKonst.XPos + 35
                    H5PKonst.HText1 = "EUR"
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    ' The amount's right edge is 30 mm after the EUR column, a narrower spacing
                    ' than in the bank rows.
                    H5PKonst.XPos1 = H5PKonst.XPos + 30
                    H5PKonst.HText1 = TxtObj1Tab0RueckAnf1.Text
                    If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Far
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                    '------------------------------------------------------------------------
                    '   Rückst. 2
                    '------------------------------------------------------------------------

                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    ' Reserve row 2 uses the same columns, with XPos reset to the margin first.
                    H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                    H5PKonst.HText1 = TxtObj1Tab0RueckBez2.Text
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos = H5PKonst.XPos + 35
                    H5PKonst.HText1 = "EUR"
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos1 = H5PKonst.XPos + 30
                    H5PKonst.HText1 = TxtObj1Tab0RueckAnf2.Text
                    If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Far
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                    '------------------------------------------------------------------------
                    '   Rückst. 3
                    '------------------------------------------------------------------------


                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    ' Reserve row 3 uses the same columns.
                    H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                    H5PKonst.HText1 = TxtObj1Tab0RueckBez3.Text
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos = H5PKonst.XPos + 35
                    H5PKonst.HText1 = "EUR"
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos1 = H5PKonst.XPos + 30
                    H5PKonst.HText1 = TxtObj1Tab0RueckAnf3.Text
                    If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Far
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                    '------------------------------------------------------------------------
                    '   Rückst. 4
                    '------------------------------------------------------------------------

                    H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                    ' Reserve row 4 is the last row in this branch.
                    H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                    H5PKonst.HText1 = TxtObj1Tab0RueckBez4.Text
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos = H5PKonst.XPos + 35
                    H5PKonst.HText1 = "EUR"
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                    H5PKonst.XPos1 = H5PKonst.XPos + 30
                    H5PKonst.HText1 = TxtObj1Tab0RueckAnf4.Text
                    If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                    H5PKonst.SF = New StringFormat
                    H5PKonst.SF.Alignment = StringAlignment.Far
                    e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                End If

                '------------------------------------------------------------------------
                '   Strich
                '------------------------------------------------------------------------
98:
                ' Rule below the bank or reserve rows. Its height differs by four lines depending
                ' on the HObjEM branch, and everything below it moves with it.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                e.Graphics.DrawLine(StiftLinie, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)

                '------------------------------------------------------------------------
                '   Hausdaten
                '------------------------------------------------------------------------
100:
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks

                Dim Xposkurz As Short

                Xposkurz = 55

                ' House-data rows: the caption at the margin, the value right-aligned to end at
                ' the absolute 70 mm, and a meter short name at 100 mm on the same line. There are
                ' five rows, for meters 1 to 5.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                H5PKonst.HText1 = LblObj1Tab2EhtAnz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                ' XPos1 is absolute here (70 mm), unlike in the bank rows, where it was derived
                ' from XPos.
                H5PKonst.XPos1 = 70
                H5PKonst.HText1 = TxtObj1Tab2EhtAnz.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                ' The meter short name starts at the absolute 100 mm, independent of the margin.
                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Zähler 1 = " + TxtObj1Tab2KBezZ1.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Second house-data row, with the same three columns.
                H5PKonst.HText1 = LblObj1Tab2QM.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = 70
                H5PKonst.HText1 = TxtObj1Tab2QM.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Zähler 2 = " + TxtObj1Tab2KBezZ2.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Third house-data row.
                H5PKonst.HText1 = LblObj1Tab2NFl.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = 70
                H5PKonst.HText1 = TxtObj1Tab2NFl.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Zähler 3 = " + TxtObj1Tab2KBezZ3.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Fourth house-data row.
                H5PKonst.HText1 = LblObj1Tab2GarAnz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = 70
                H5PKonst.HText1 = TxtObj1Tab2GarAnz.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Zähler 4 = " + TxtObj1Tab2KBezZ4.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Fifth house-data row, paired with meter 5.
                H5PKonst.HText1 = LblObj1Tab2StpAnz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                H5PKonst.XPos1 = 70
                H5PKonst.HText1 = TxtObj1Tab2StpAnz.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Zähler 5 = " + TxtObj1Tab2KBezZ5.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                ' The three combined meter short names are printed alone at 100 mm, each on its
                ' own line; the left column stays empty on these rows.
                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Z1 + Z2 + Z3 = " + TxtObj1Tab2KBezZ123.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Z2 + Z3 + Z4 = " + TxtObj1Tab2KBezZ234.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)

                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = 100
                H5PKonst.HText1 = "Kurzbez. Z3 + Z4 + Z5 = " + TxtObj1Tab2KBezZ345.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Rule after the combined names. The next row, GA1, is drawn at this same YPos
                ' without a step, so its text starts at the height of the rule.
                e.Graphics.DrawLine(StiftLinie, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
                '------------------------------------------------------------

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Allocation rows 1 to 5: the name at the margin, the short name at +25, and the
                ' value right-aligned to end at +60. With a 20 mm margin these are 20, 45 and 80.
                H5PKonst.HText1 = TxtObj1Tab2GA1Name.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos = H5PKonst.XPos + 25
                H5PKonst.HText1 = TxtObj1Tab2GA1Kurz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                ' The right edge is taken from the short-name column, so it moves with the margin
                ' as well.
                H5PKonst.XPos1 = H5PKonst.XPos + 35
                H5PKonst.HText1 = TxtObj1Tab2GA1.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                '------------------------------------------------------------
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Rows 2 to 5 step down before drawing, as in the other blocks.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab2GA2Name.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos = H5PKonst.XPos + 25
                H5PKonst.HText1 = TxtObj1Tab2GA2Kurz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = H5PKonst.XPos + 35
                H5PKonst.HText1 = TxtObj1Tab2GA2.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Allocation row 3 uses the same three columns.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab2GA3Name.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos = H5PKonst.XPos + 25
                H5PKonst.HText1 = TxtObj1Tab2GA3Kurz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = H5PKonst.XPos + 35
                H5PKonst.HText1 = TxtObj1Tab2GA3.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Allocation row 4 uses the same three columns.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab2GA4Name.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos = H5PKonst.XPos + 25
                H5PKonst.HText1 = TxtObj1Tab2GA4Kurz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = H5PKonst.XPos + 35
                H5PKonst.HText1 = TxtObj1Tab2GA4.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Allocation row 5 is the last row of the block.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.HText1 = TxtObj1Tab2GA5Name.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos = H5PKonst.XPos + 25
                H5PKonst.HText1 = TxtObj1Tab2GA5Kurz.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = H5PKonst.XPos + 35
                H5PKonst.HText1 = TxtObj1Tab2GA5.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)

                ' Two steps: one to move past allocation row 5 and one blank line before the
                ' extra-charge rows.
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                '------------------------------------------------------------
                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Seven extra-charge rows, each with the short name at the margin and the value
                ' right-aligned to end at the absolute 50 mm.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus1.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus1.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Extra-charge row 2 uses the same two columns.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus2.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus2.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Extra-charge row 3.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus3.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus3.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Extra-charge row 4.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus4.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus4.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Extra-charge row 5.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus5.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus5.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Extra-charge row 6.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus6.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus6.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks
                ' Extra-charge row 7, the last data row on the sheet.
                H5PKonst.HText1 = TxtObj1Tab3KBezZus7.Text
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos, H5PKonst.YPos)
                H5PKonst.XPos1 = 50
                H5PKonst.HText1 = TxtObj1Tab3Zus7.Text

                If H5PKonst.SF IsNot Nothing Then H5PKonst.SF.Dispose()
                H5PKonst.SF = New StringFormat
                H5PKonst.SF.Alignment = StringAlignment.Far
                e.Graphics.DrawString(H5PKonst.HText1, FontStandardNormal, Brushes.Black, H5PKonst.XPos1, H5PKonst.YPos, H5PKonst.SF)
                '------------------------------------------------------------
                H5PKonst.YPos = H5PKonst.YPos + H5PKonst.HDruZeilenhoehe

                H5PKonst.XPos = H5PKonst.HSysDruRandLinks

                ' The final full-width rule closes the sheet, one line below extra-charge row 7.
                e.Graphics.DrawLine(StiftLinie, H5PKonst.XPos, H5PKonst.YPos, H5PKonst.XPos + H5PKonst.HDruBlattWeiteGes, H5PKonst.YPos)
            End If
            ' Reached on both branches of the height check, so the fonts and the pen of this call
            ' are released before any next page call. H5PKonst.SF keeps the last format created
            ' above.
            FontTitelFett.Dispose()
            FontStandardNormal.Dispose()
            StiftLinie.Dispose()

        Catch ex As Exception

            ' Err.Erl gives the last numeric label passed before the error (10 to 100 in this
            ' method). Together with the form name, it tells which block was being drawn.
            H5PKonst.HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".PrintDocument1PrintPage !" & vbNewLine & _
                                       "Fehlerzeile = " & CStr(Err.Erl)
            ' The message routine is called without arguments, right after HSubFehlerText1 has
            ' been filled.
            H5PALLG2.SubFehlermeldung()

            ' FileClose without arguments closes every file opened with FileOpen, and the End
            ' after it stops the whole application at once, so neither the print job nor the form
            ' continues.
            FileClose()
            End

        End Try

    End Sub

End Class
