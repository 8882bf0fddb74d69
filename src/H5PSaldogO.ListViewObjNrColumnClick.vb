' Handles several events of a balance-list form: a page-setup dialog, help popups next to date
' pickers, a menu switch to the H5PSollKaut form, and header-click sorting of ListViewObjNr. The
' page-setup handler calls H5PALLG2.SubSys6Open and SubSys6GetH before it reads the HSysDruRand
' margin fields, which hold millimetres. It converts them for the dialog and stores confirmed
' values back through SubSys6PutH. Header clicks toggle an arrow suffix on the clicked column's
' header, set HSortSpalte to a number chosen per column and direction, and then install a new
' CompareByColumnA sorter.
Partial Friend Class H5PSaldogO
    Inherits System.Windows.Forms.Form

#Region "Globals"
#End Region

    ''' <summary>
    ''' Presets the dialog margins from the stored millimetre values, and converts and saves them
    ''' only when the user confirms.
    ''' </summary>
    Private Sub SeiteEinrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichten.Click
        'Aufruf durch MnuDatei und ConDatei (1/2)
        'Spezial-Version / 09.12.03 
        '-----------------------------------------

        H5PALLG2.SubSys6Open()
        H5PALLG2.SubSys6GetH()

        ' Linking PrintDocument1 lets the dialog show and edit that document's
        ' DefaultPageSettings, which the margin lines below fill in beforehand.
        PageSetupDialog1.Document = PrintDocument1
        ' Only margins and paper can be changed; orientation and printer selection are disabled.
        PageSetupDialog1.AllowOrientation = False
        PageSetupDialog1.AllowMargins = True
        PageSetupDialog1.AllowPaper = True
        PageSetupDialog1.AllowPrinter = False
        ' With EnableMetric the dialog shows millimetres, while PageSettings.Margins itself stays
        ' in hundredths of an inch.
        PageSetupDialog1.EnableMetric = True

        ' 3.937007874015748 is 100 / 25.4 and turns millimetres into hundredths of an inch; for
        ' example 20 mm gives CInt(78.74) = 79.
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Left = CInt(HSysDruRandLinks * 3.937007874015748)       'in 1/100 inch
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Right = CInt(HSysDruRandRechts * 3.937007874015748)     'in 1/100 inch
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Bottom = CInt(HSysDruRandUnten * 3.937007874015748)     'in 1/100 inch
        PageSetupDialog1.Document.DefaultPageSettings.Margins.Top = CInt(HSysDruRandOben * 3.937007874015748)         'in 1/100 inch

        ' On Cancel nothing is converted or saved, and only the file below is closed.
        If PageSetupDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' 0.254 reverses the conversion: 79 hundredths gives 20.066, which CInt rounds back to
            ' 20 mm, so whole-millimetre values survive the round trip.
            PageSetupDialog1.PageSettings.Margins.Left = CInt(PageSetupDialog1.PageSettings.Margins.Left * 0.254)      'in mm
            HSysDruRandLinks = PageSetupDialog1.PageSettings.Margins.Left

            PageSetupDialog1.PageSettings.Margins.Right = CInt(PageSetupDialog1.PageSettings.Margins.Right * 0.254)    'in mm
            HSysDruRandRechts = PageSetupDialog1.PageSettings.Margins.Right

            PageSetupDialog1.PageSettings.Margins.Bottom = CInt(PageSetupDialog1.PageSettings.Margins.Bottom * 0.254)  'in mm
            HSysDruRandUnten = PageSetupDialog1.PageSettings.Margins.Bottom

            PageSetupDialog1.PageSettings.Margins.Top = CInt(PageSetupDialog1.PageSettings.Margins.Top * 0.254)        'in mm
            HSysDruRandOben = PageSetupDialog1.PageSettings.Margins.Top

            ' Called only on OK, after all four HSysDruRand fields have been updated.
            H5PALLG2.SubSys6PutH()
        End If
        ' Runs after both OK and Cancel, so the file number DNr6Sys is always closed when the
        ' handler ends normally.
        FileClose(DNr6Sys)
    End Sub

    ''' <summary>
    ''' Each help label builds its text in the shared Hilfe string and shows it as a popup.
    ''' </summary>
    Private Sub LblSaldogOAlleBisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogOAlleBisHilfe.Click
        Hilfe = "Der von-Abrechnungsmonat wird fest vorgegeben und errechnet sich aus den Feldern"
        Hilfe += vbCrLf & "der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        Hilfe += vbCrLf & "Der von-Abrechnungsmonat ist hier nicht änderbar."
        Hilfe += vbCrLf & "Der bis-Abrechnungsmonat kann von Ihnen verändert werden,"
        Hilfe += vbCrLf & "wenn diese Zeile markiert ist."
        Hilfe += vbCrLf & "Die Sortierung nach Alpha-Code ist möglich."
        ' PointToScreen turns the offset (100, 20) from the date picker's top-left corner into
        ' screen coordinates, so the popup appears next to that control wherever the window is.
        Help.ShowPopup(Me, Hilfe, DTPSaldogOAlleVon.PointToScreen(New Point(100, 20)))    'Fenster 0,0 (obere,linke Ecke)
    End Sub

    Private Sub LblSaldogONurVortraegeBisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogONurVortraegeBisHilfe.Click
        Hilfe = "Die Saldenliste umfasst nur den Vortrag der letzten Abrechnung und die Zahlungen gegen den Vortrag."
        Hilfe += vbCrLf & "Der von-Abrechnungsmonat wird fest vorgegeben und errechnet sich aus den Feldern"
        Hilfe += vbCrLf & "der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        Hilfe += vbCrLf & "Der von-Abrechnungsmonat ist hier nicht änderbar."
        Hilfe += vbCrLf & "Der bis-Abrechnungsmonat ist hier änderbar, "
        Hilfe += vbCrLf & "wenn diese Zeile markiert ist."
        Hilfe += vbCrLf & "Die Sortierung nach Alpha-Code ist möglich."

        Help.ShowPopup(Me, Hilfe, DTPSaldogONurVortraegeVon.PointToScreen(New Point(100, 20)))    'Fenster 0,0 (obere,linke Ecke)
    End Sub

    Private Sub LblSaldogONurMonatHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSaldogONurMonatHilfe.Click

        Hilfe = "Die Saldenliste gilt nur für einen einzigen Monat."
        Hilfe += vbCrLf & "Der Abrechnungsmonat ist hier änderbar,"
        Hilfe += vbCrLf & "wenn diese Zeile markiert ist."
        Hilfe += vbCrLf & "Die Sortierung nach Alpha-Code ist möglich."

        Help.ShowPopup(Me, Hilfe, DTPSaldogONurMonat.PointToScreen(New Point(100, 20)))    'Fenster 0,0 (obere,linke Ecke)
    End Sub
    ''' <summary>
    ''' Switches to the H5PSollKaut form.
    ''' </summary>
    Private Sub MnuBuchSollKaut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        'zur Menüpunkten von MnuBuchSollKaut

        FileClose()                                                      'alle offenen Files schließen
        ' FileClose() without an argument has already closed every file opened with FileOpen
        ' before this form closes and the other form's default instance is shown.
        Me.Close()

        H5PSollKaut.Show()
    End Sub

    ''' <summary>
    ''' Any error jumps to the handler at the end, which reports the last numeric line label reached
    ''' and then ends the program.
    ''' </summary>
    Private Sub ListViewObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewObjNr.ColumnClick
        'Sortierung bei Klick auf die Spaltenköpfe nach Größe / 13-04-06

        On Error GoTo ListViewObjNrColumnClick_Error
        ' Column 0 returns before the list height or any header text is touched.
        If e.Column = 0 Then Exit Sub                         'z.B. Anker-Column 0 = erste (unsichtbare) Text-Spalte ist nicht sortierbar

        ' The list is enlarged and brought to the front only when it holds more items than
        ' HListViewObjNrMaxAnz.
        If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then
            ListViewObjNr.Height = CInt(HListViewObjNrHoeheVoll)   'damit der Scroll-Slider sichtbar wird
            ListViewObjNr.BringToFront()
        End If

6:      HColTextGes = ListViewObjNr.Columns(e.Column).Text
7:      HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)     'letztes Zeichen (nach links) abschneiden, falls das Zeichen irgendein Pfeil ist

8:      HColZeichenRechts = Strings.Right(HColTextGes, 1)                           'Suche das letzte (= rechte) Zeichen in der Spalte

10:     Select Case e.Column
            ' Every handled column follows the same pattern, keyed on the header's last character.
            ' An up arrow switches to down with a second sort number, a down arrow switches to up,
            ' and no arrow appends up. Both of the last two use the first sort number. For column
            ' 3, the first click gives 3 with an up arrow, the second gives 14 with a down arrow,
            ' and the third gives 3 with an up arrow again.
            Case 1
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 6
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        ' HColTextOhneSortPfeil already has the old arrow removed, so only the new
                        ' arrow is appended.
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 1
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 1
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        ' The full header text is kept here because its last character is not an
                        ' arrow.
                        HColTextGes = HColTextGes & HPfeilSortAuf                                                       ' hier wird die Sortier-Richtung auf AUF gestellt
                End Select
12:
            Case 2
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 11
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 19
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 19
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
                '----------------------------------
            Case 3
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 14
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 3
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 3
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
                '----------------------------
            Case 4
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 15
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 9
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 9
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
                '----------------------------
            Case 5
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 16
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 10
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 10
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
                '----------------------------
            Case 7
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 17
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 12
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 12
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
                '----------------------------
            Case 8
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 18
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 13
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 13
                        ListViewObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Columns 6 and above 8 leave through here with HSortSpalte, the sorter and all
            ' headers unchanged.
            Case Else
                Exit Sub
        End Select

20:     For Z1 = 0 To ListViewObjNr.Columns.Count - 1
            ' Strips a trailing arrow from every header, the clicked one included. The clicked
            ' header's new text is already held in HColTextGes and is written after this loop, so
            ' only that column ends up showing an arrow.
            HSortSpalte1 = ListViewObjNr.Columns(Z1).Text
            HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then                                               'hinter dem Text-String steht bereits ein Pfeil-Zeichen
                HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)                                              'dann letztes Zeichen (nach links) abschneiden, z. B. einen Pfeil
                ListViewObjNr.Columns(Z1).Text = HSortSpalte1
            End If
        Next

110:    ListViewObjNr.Columns(e.Column).Text = HColTextGes                                  'Spaltentext-Anzeige mit Pfeil

        ' Keeps normal execution from falling through into the error handler.
        Exit Sub

' Err.Erl gives the last numeric label passed (6, 7, 8, 10, 12, 20 or 110), or 0 if none was
' reached.
ListViewObjNrColumnClick_Error:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrColumnClick !" _
        & vbCrLf & "Fehlerzeile = " & Err.Erl
        SubFehlermeldung()
        ' Closes all open files before End stops the whole application.
        FileClose()
        End
    End Sub

End Class
