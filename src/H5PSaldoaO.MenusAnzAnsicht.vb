Partial Class H5PSaldoaO
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioSaldoaONurMinEht As System.Windows.Forms.RadioButton
    Public WithEvents RadioSaldoaOAlleEht As System.Windows.Forms.RadioButton
    Public WithEvents RadioSaldoaONurMonat As System.Windows.Forms.RadioButton
    Public WithEvents RadioSaldoaONurVortraegeBis As System.Windows.Forms.RadioButton
    Public WithEvents RadioSaldoaOAlleBis As System.Windows.Forms.RadioButton

    Private Sub LblSaldoaOHilfeABis_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaOHilfeABis = Aufruf in Fmr : H5PSaldoaO>
        H5PKonst.Hilfe = "Der bis-Abrechnungsmonat kann von Ihnen verändert werden, wenn diese Zeile markiert ist."
        ' Hilfe is a shared buffer. The plain assignment above resets it before lines are
        ' appended.
        H5PKonst.Hilfe &= vbCrLf & "Der von-Abrechnungsmonat wird hier nicht eingegeben und errechnet sich im einzelnen Haus aus den Feldern der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        ' The offset is in the picker's client coordinates, so the popup opens beside the date
        ' field wherever the form is placed.
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPSaldoaOAlleBis.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblSaldoaOHilfeMonat_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaOHilfeMonat = Aufruf in Fmr : H5PSaldoaO>
        H5PKonst.Hilfe = "Die Saldenliste gilt nur für einen einzigen Monat."
        H5PKonst.Hilfe &= vbCrLf & "Der Abrechnungsmonat ist hier änderbar, wenn diese Zeile markiert ist."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPSaldoaONurMonat.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblSaldoaOHilfeVBis_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaOHilfeVBis = Aufruf in Fmr : H5PSaldoaO>
        H5PKonst.Hilfe = "Die Saldenliste umfasst nur den Vortrag der letzten Abrechnung und die Zahlungen gegen den Vortrag."
        H5PKonst.Hilfe &= vbCrLf & "Der bis-Abrechnungsmonat ist hier änderbar, wenn diese Zeile markiert ist."
        H5PKonst.Hilfe &= vbCrLf & "Der von-Abrechnungsmonat wird hier nicht eingegeben und errechnet sich im einzelnen Haus aus den Feldern der letzten Abrechnung in den Haus-Stammdaten, Register Allgemein."
        Help.ShowPopup(Me, H5PKonst.Hilfe, DTPSaldoaONurVortraegeBis.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuBuchSollKaut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuBuchSollKaut.Click
        ' <MnuBuchSollKaut = Aufruf in Fmr : H5PSaldoaO>
        FileClose()
        Me.Close()
        H5PSollKaut.Show()
    End Sub

    Private Sub ButtonSaldoaOAlleAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaldoaOAlleAnzNeu.Click
        ' <ButtonSaldoaOAlleAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        If RadioSaldoaOAlleBis.Checked = False Then
            RadioSaldoaOAlleBis.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub ButtonSaldoaONurMonatAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaldoaONurMonatAnzNeu.Click
        ' <ButtonSaldoaONurMonatAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        If RadioSaldoaONurMonat.Checked = False Then
            RadioSaldoaONurMonat.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    Private Sub ButtonSaldoaONurVortraegeAnzNeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaldoaONurVortraegeAnzNeu.Click
        ' <ButtonSaldoaONurVortraegeAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        If RadioSaldoaONurVortraegeBis.Checked = False Then
            RadioSaldoaONurVortraegeBis.Checked = True
        Else
            SubListViewAnzeigeAufbauStart()
        End If
    End Sub

    ''' <summary>
    ''' Any change of the date empties the list, so rows built for the previous date are never shown
    ''' under the new one.
    ''' </summary>
    Private Sub DTPSaldoaONurVortraegeBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSaldoaONurVortraegeBis.TextChanged
        ' <DTPSaldoaONurVortraegeBis = Aufruf in Fmr : H5PSaldoaO>
        ListViewAnzeige.Items.Clear()
    End Sub

    ''' <summary>
    ''' Any change of the month empties the list, so no rows for another month remain visible.
    ''' </summary>
    Private Sub DTPSaldoaONurMonat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSaldoaONurMonat.TextChanged
        ' <DTPSaldoaONurMonat = Aufruf in Fmr : H5PSaldoaO>
        ListViewAnzeige.Items.Clear()
    End Sub

    ''' <summary>
    ''' Any change of the date empties the list, so rows built for the previous date are never shown
    ''' under the new one.
    ''' </summary>
    Private Sub DTPSaldoaOAlleBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPSaldoaOAlleBis.TextChanged
        ' <DTPSaldoaOAlleBis = Aufruf in Fmr : H5PSaldoaO>
        ListViewAnzeige.Items.Clear()
    End Sub

    Private Sub LblListViewAnzeigeHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewAnzeigeHilfe.Click
        ' <LblListViewAnzeigeHilfe = Aufruf in Fmr : H5PSaldoaO>
        H5PKonst.Hilfe = "Für die Anzeige ist keine weitere Sortierung vorgesehen."
        ' The popup is placed 700 pixels into the list view, converted to screen coordinates.
        Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewAnzeige.PointToScreen(New Point(700, 20)))
    End Sub

    Private Sub MnuAusEinzE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click
        ' <MnuAusEinzE = Aufruf in Fmr : H5PSaldoaO>
        FileClose()
        Me.Close()
        H5PEinzE.Show()
    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click
        ' <MnuAbrWPla1 = Aufruf in Fmr : H5PSaldoaO>
        FileClose()
        Me.Close()
        H5PWPla1.Show()
    End Sub

    Private Sub ButtonSaldoaONurVortraegeAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <ButtonSaldoaONurVortraegeAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        ButtonSaldoaONurVortraegeAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSaldoaONurVortraegeAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <ButtonSaldoaONurVortraegeAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        ButtonSaldoaONurVortraegeAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonSaldoaONurMonatAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <ButtonSaldoaONurMonatAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        ButtonSaldoaONurMonatAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSaldoaONurMonatAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <ButtonSaldoaONurMonatAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        ButtonSaldoaONurMonatAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ButtonSaldoaOAlleAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <ButtonSaldoaOAlleAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        ButtonSaldoaOAlleAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ButtonSaldoaOAlleAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <ButtonSaldoaOAlleAnzNeu = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        ButtonSaldoaOAlleAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblListViewAnzeigeHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSaldoaOAlleHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaOAlleHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        LblSaldoaOAlleHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSaldoaONurMonatHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaONurMonatHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        LblSaldoaONurMonatHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSaldoaONurVortraegeBisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaONurVortraegeBisHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        LblSaldoaONurVortraegeBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Losing focus also restores the normal colour, not only the mouse leaving.
    ''' </summary>
    Private Sub RadioSaldoaOAlle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleBis.Leave
        ' <RadioSaldoaOAlle = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Leave Farbe ändern
        RadioSaldoaOAlleBis.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaOAlle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleBis.MouseEnter
        ' <RadioSaldoaOAlle = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        RadioSaldoaOAlleBis.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaOAlleEht_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleEht.Leave
        ' <RadioSaldoaOAlleEht = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Leave Farbe ändern
        RadioSaldoaOAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaOAlleEht_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleEht.MouseEnter
        ' <RadioSaldoaOAlleEht = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        RadioSaldoaOAlleEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaONurMonat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMonat.Leave
        ' <RadioSaldoaONurMonat = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Leave Farbe ändern
        RadioSaldoaONurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaONurMonat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMonat.MouseEnter
        ' <RadioSaldoaONurMonat = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        RadioSaldoaONurMonat.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaONurMinEht_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMinEht.Leave
        ' <RadioSaldoaONurMinEht = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Leave Farbe ändern
        RadioSaldoaONurMinEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaONurMinEht_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMinEht.MouseEnter
        ' <RadioSaldoaONurMinEht = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        RadioSaldoaONurMinEht.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub RadioSaldoaONurVortraege_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurVortraegeBis.Leave
        ' <RadioSaldoaONurVortraege = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Leave Farbe ändern
        RadioSaldoaONurVortraegeBis.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaONurVortraege_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurVortraegeBis.MouseEnter
        ' <RadioSaldoaONurVortraege = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Eingabe Farbe ändern
        RadioSaldoaONurVortraegeBis.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewAnzeigeHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblListViewAnzeigeHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSaldoaOAlleHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaOAlleHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        LblSaldoaOAlleHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSaldoaONurMonatHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaONurMonatHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        LblSaldoaONurMonatHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSaldoaONurVortraegeBisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' <LblSaldoaONurVortraegeBisHilfe = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        LblSaldoaONurVortraegeBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaOAlle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleBis.MouseLeave
        ' <RadioSaldoaOAlle = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        RadioSaldoaOAlleBis.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaOAlleEht_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaOAlleEht.MouseLeave
        ' <RadioSaldoaOAlleEht = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        RadioSaldoaOAlleEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaONurMonat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMonat.MouseLeave
        ' <RadioSaldoaONurMonat = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        RadioSaldoaONurMonat.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaONurMinEht_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurMinEht.MouseLeave
        ' <RadioSaldoaONurMinEht = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        RadioSaldoaONurMinEht.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub RadioSaldoaONurVortraege_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioSaldoaONurVortraegeBis.MouseLeave
        ' <RadioSaldoaONurVortraege = Aufruf in Fmr : H5PSaldoaO>
        '   bei Maus-Verlassen Farbe ändern
        RadioSaldoaONurVortraegeBis.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' <ListViewAnzeige = Aufruf in Fmr : H5PSaldoaO>
        Try ' --------------------------------------- für Fehlerbehandlung
6:
            ' Der HColTextGes string = Current-Name einer Spalte, compare mit Texte in der For-Schleife
            H5PKonst.HColTextGes = ListViewAnzeige.Columns(e.Column).Text ' in .Text wird Name geändert 
7:
            ' Teilt den Namen aus der akt. Spalte in Text und Pfeil auf, ggeb.falls wird der Pfeil genutzt
            H5PKonst.HColTextOhneSortPfeil = VB.Left(H5PKonst.HColTextGes, Len(H5PKonst.HColTextGes) - 1)
8:
            ' Rechts-Zeichen im HColZeichenRechts, das den Sorter bedient
            H5PKonst.HColZeichenRechts = VB.Right(H5PKonst.HColTextGes, 1)
            ' 28.01.13 vor der Sortierung den "zuvor" geklickten Namen bef.
100:
            ' Only column 1 sorts. A click on any other column leaves at once, so its header and
            ' the current order stay as they are.
            Select Case e.Column
                Case 1 ' bei Spalte 1-Anzeige Nr. sortieren, HColZeichenRechts prüfen, ob Sorter-Pfeil... 
                    '...dann entspr. sortieren + Sorter-Pfeil ändern, diesen ab-Fall sortiert zuerst ! 
                    Select Case H5PKonst.HColZeichenRechts
                        Case H5PKonst.HPfeilSortAuf ' "0x2191" Pfeil richtig vorh., ces nun abtreiben
                            ' The value is set before the sorter is assigned, because assigning
                            ' ListViewItemSorter sorts the list at once. The header then flips
                            ' from up arrow to down arrow, e.g. a header ending in the up arrow
                            ' comes back ending in the down arrow.
                            H5PKonst.HSortSpalte = 9 ' Variable=9 ab Sort, weil vorh. Pfeil UP statt DOWN(0)
                            ' das IComparer interface implementieren + instanzieren 
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' hier andere Frage : in HColTextOhneSortPfeil Pfeil DOWN anhängen
                            ' Textdefinition mit Pfeil Variable wieder umsetzen in Feld Text: 
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAb
                        Case H5PKonst.HPfeilSortAb ' Pfeil anders nötig, ces steht schon richtig :
                            ' A header ending in the down arrow toggles back to ascending. The
                            ' value 0 and the up arrow are used, as in the no-arrow case.
                            H5PKonst.HSortSpalte = 0
                            ' das IComparer interface implementieren + instanzieren 
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            ' hier die andere Frage : in HColTextOhneSortPfeil Pfeil UP anhängen :
                            H5PKonst.HColTextGes = H5PKonst.HColTextOhneSortPfeil & H5PKonst.HPfeilSortAuf ' Pfeil UP anhängen
                        ' No arrow means the last character is part of the name. So the full text
                        ' is kept and the up arrow is appended, rather than using the trimmed
                        ' text.
                        Case Else ' Sort-Pfeil fehlt, da vorher andere Spalte sortiert wurde
                            H5PKonst.HSortSpalte = 0
                            ' das IComparer interface implementieren + instanzieren - UP hier :
                            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                            H5PKonst.HColTextGes = H5PKonst.HColTextGes & H5PKonst.HPfeilSortAuf
                    End Select ' Ende der Switch-Block
                Case Else
                    Exit Sub
            End Select
            ' jetzt allen bisher sortierten Textez den Pfeil wieder abschneiden
120:
            ' Arrows are stripped from every header, the clicked one included, and only then is
            ' the new text written back. Doing it the other way round would cut off the arrow just
            ' added.
            For H5PKonst.Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                ' Spaltenname lesen und ggf. Pfeil abscheiden
                H5PKonst.HSortSpalte1 = ListViewAnzeige.Columns(H5PKonst.Z1).Text ' Spaltenname
                ' Z1, HSortSpalte1 and HSortSpalte2 are shared fields in H5PKonst, not locals. Any
                ' other code using them is overwritten by this loop.
                H5PKonst.HSortSpalte2 = VB.Right(H5PKonst.HSortSpalte1, 1) ' Spaltenname abzgl. Sort-Pfeil
                ' Problem hier nach Umformung der Schleife 28.01.13 :
                If H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAuf Or H5PKonst.HSortSpalte2 = H5PKonst.HPfeilSortAb Then
                    ' Pfeil ist vorhanden, diesen abschneiden und mit Text ersetzen
                    H5PKonst.HSortSpalte1 = VB.Left(H5PKonst.HSortSpalte1, Len(H5PKonst.HSortSpalte1) - 1)
                    ' geänderten Spaltenname wieder lesen
                    ListViewAnzeige.Columns(H5PKonst.Z1).Text = H5PKonst.HSortSpalte1
                End If
            Next
150:
            ' jetzt den hier akt. geklickten .Text = HColTextGes wieder eintragen
            ' hier neu 06.10.2011, vorher erst die 4 Ringe mit Pfeilen gefüllt -
            ' jetzt nach der Sort jetzt erst den akt. Sort-Text mit ausgefüllt:
            ListViewAnzeige.Columns(e.Column).Text = H5PKonst.HColTextGes
        Catch ex As Exception
            ' Err.Erl reports the last numeric line label passed (6, 7, 8, 100, 120 or 150 here),
            ' so the message names the step that failed. After the message, FileClose closes every
            ' open file and End stops the whole program, not just this form.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeige.ColumnClick !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzStEhtStamm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtStamm.Click
        ' <MnuAnzStEhtStamm = Aufruf in Fmr : H5PSaldoaO>
100:
        Try ' --------------------------------------- für Fehlerbehandlung
            ' An empty list leaves silently. A filled list with nothing selected shows a message
            ' instead.
            If ListViewAnzeige.Items.Count = 0 Then Exit Sub
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
200:
            ' neu ist Objekt Nr. und H Nr. (neu)
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                ' Column 1 must hold the house number. The last column must hold the flat record
                ' number. Both are read as text and must be numeric, which sorts out rows such as
                ' headings or totals.
                H5PKonst.HText1 = LVItemAnzeige.SubItems(1).Text ' hier ist H-Nr.
                If Not IsNumeric(H5PKonst.HText1) Then
                    MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' The numeric text is converted implicitly on assignment. The IsNumeric check
                ' above ensures the text looks like a number first.
                H5PKonst.H6ObjNr = H5PKonst.HText1 ' Objekt Nr.
                ' House numbers outside 1 to 999 are rejected before any file is opened.
                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' HText1 enthält den Wert der zul. Spalte, jetzt die Wohnung Lfd. Nr. einlesen 
                H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text 'enthält den Wohnungs-Satz Nr.
                If Not IsNumeric(H5PKonst.HText1) Then
                    MsgBox("Keine Wohnung markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
300:
                ' The record file is opened, read and closed again before the next form is shown.
                ' This leaves that file number free for the called form.
                H5PKonst.HEhtSatzNr = H5PKonst.HText1
                ' Wohnungsstamm DNr3Eht holen, Datei öffnen 
                H5PALLG2.SubEht6Open()
                ' Wohnungsatz holen
                H5PALLG2.SubEht6GetH()
                ' Datei schließen, ist erledigt
                FileClose(H5PKonst.DNr6Eht)
373:
                ' jetzt den Abgleich der Konto-Nr. durchführen
                H5PKonst.HAufrufEhtAnz = "SaldoaO"
                ' This form stays disabled while the called form is open. The caller name is set
                ' first so that form can read it when it loads.
                Me.Enabled = False
                ' weiterspringen zu Wsermenge 
                H5PEhtAnz.Show()
            Next
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzEhtStamm!" & vbCrLf & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzStObj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click
        ' <MnuAnzStObj = Aufruf in Fmr : H5PSaldoaO>
100:
        Try ' --------------------------------------- für Fehlerbehandlung
            ' An empty list leaves silently. A filled list with nothing selected shows a message
            ' instead.
            If ListViewAnzeige.Items.Count = 0 Then Exit Sub
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
200:
            ' neu = Objekt-Stammdatei 
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                ' kann mehrmals durchlaufen werden, je Select..next-Satz ! 
                H5PKonst.HText1 = LVItemAnzeige.SubItems(1).Text ' hier ist H-Nr. -neu-
                If Not IsNumeric(H5PKonst.HText1) Then
                    MsgBox("Keine Wohnung markiert, Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' Only the house number is passed on. The flat column is not read for the house
                ' master data.
                H5PKonst.H6ObjNr = H5PKonst.HText1 ' Objekt Nr.
                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' hier nur Hausnummer, keine LfdNr.
                H5PKonst.HUebergabeObjNr = H5PKonst.H6ObjNr
233:
                ' jetzt den Abgleich der Objekt Nr. im ListViewAnzeige I(...).Text = 0 durchführen
                H5PKonst.HAufrufObj1Anz = "SaldoaO"
                ' This form stays disabled while the house form is open. The caller name is set
                ' first so that form can read it when it loads.
                Me.Enabled = False
                ' weiterspringen zu Wasser-Menge 
                H5PObj1Anz.Show()
            Next
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnzStObj!" & vbCrLf & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzEhtKtoAuszug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnzEhtKtoAuszug.Click
        '<MnuAnzEhtKtoAuszug1 = Aufruf in Fmr : H5PSaldoaO>
111:
        Try ' --------------------------------------- für Fehlerbehandlung
            ' An empty list leaves silently. A filled list with nothing selected shows a message
            ' instead.
            If ListViewAnzeige.Items.Count = 0 Then Exit Sub
            If ListViewAnzeige.SelectedItems.Count = 0 Then
                MsgBox("Keine Zeile für die Anzeige markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
200:
            ' neu in Feld Text(1) Haus-Nummer, (ListViewkonto.Columns.Count - 1) = W Nr. 
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                ' kann mehrmals durchlaufen werden, je Select..next-Satz ! 
                H5PKonst.HText1 = LVItemAnzeige.SubItems(1).Text ' hier ist nun die H-Nr.
                ' Testen, ob bei Mausclick irgendeine Numerische Zahl angeklickt wurde...
                If Not IsNumeric(H5PKonst.HText1) Then
                    MsgBox("Keine Zeile für die Anzeige markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' House numbers outside 1 to 999 are rejected before the flat record is read.
                H5PKonst.H6ObjNr = H5PKonst.HText1 ' Objekt Nr.
                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
210:
                ' HText1 enthält den Wert der zul. Spalte, DNr3Eht Satz lesen, ebenso erst jetzt Adressen lesen 
                H5PKonst.HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text ' enthält den Wohnungs-Satz
                If Not IsNumeric(H5PKonst.HText1) Then
                    MsgBox("Keine Wohnung markiert !" & vbCrLf & "Wohnung anklicken !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If

220:
                If IsNumeric(H5PKonst.HText1) Then
                    H5PKonst.HEhtSatzNr = H5PKonst.HText1 ' in H5PKonst.HText1 enthalten
                    ' Wohnungsstamm DNr3Eht holen, Datei öffnen 
                    H5PALLG2.SubEht6Open()
                    ' Wohnungsatz holen
                    H5PALLG2.SubEht6GetH()
                    ' Datei schließen, ist erledigt
                    FileClose(H5PKonst.DNr6Eht)
                    ' in H5PKonst.HText1 der Wert der zul. WEG-Nr., hier durch HEhtNr1 ersetzt, Wert ist hier nun bekannt - 
                    ' deshalb hier weitergeben an Konto-Anz :
                    H5PKonst.HUebergabeEht1Nr = H5PKonst.HEhtNr1
                    ' Both numbers are copied only after SubEht6GetH has read the record of the
                    ' selected flat. Both the from-number and the to-number go to the account
                    ' statement.
                    H5PKonst.HUebergabeEht2Nr = H5PKonst.HEhtNr2 ' 02.04.21 auch bis Nr. mitgeben
330:
                    ' jetzt den Abgleich der Konto-Nr. durchführen
                    ' -N-Mahn in akt. Fmr sichern, für Rückkehr danach !
                    H5PKonst.HAufrufKontoAnz = "SaldoaO"
                    ' This form stays disabled while the account statement is open. The caller
                    ' name is set first so that form can read it when it loads.
                    Me.Enabled = False
                    ' weiterspringen zu Konto-Auszug
                    H5PKontoAnz.Show()
                End If
            Next
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuSollaAnzEhtKtoAuszug !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
        ' <MnuAnsichtBsBackColor = Aufruf in Fmr : H5PSaldoaO>
        Try ' --------------------------------------- für Fehlerbehandlung
34:
            ' The colour is copied from the start form after SubBsBackColor has run, so this form
            ' takes the newly chosen colour.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            ' The same handling as elsewhere: after the message, all files are closed and the
            ' program ends.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
        ' <MnuAnsichtBsFontFelder = Aufruf in Fmr : H5PSaldoaO>
        Try ' --------------------------------------- für Fehlerbehandlung
50:
            ' The font is chosen on the start form first. SubBsFelderAkt then applies it to this
            ' form.
            Haus6Start.SubBsSchriftFelder()
            ' Formular aktualisieren
            SubBsFelderAkt()
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

End Class
