' Event handlers of the H5PVKto1 form: a ListView column comparer, a help popup that explains the
' processing type chosen in CboVKto1Ver, menu commands that open other forms or apply appearance
' settings stored on Haus6Start, the buttons of the no-account group box, and colour feedback for
' two list views. State is carried in program-wide variables: the help handler reads the TVerText
' table, KVerMax, HObjEM and object labels such as HObjGA1Name, while the menu handlers pass the
' object number through HUebergabeObjNr and mark themselves as caller before showing another form.
' Every Try block fails the same way: it fills HSubFehlerText1, calls SubFehlermeldung, closes
' open files with FileClose and ends the program. The two menus that switch forms close this form
' first and open the next one only if the close actually happened.
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts ListView rows by the text of the subitem in column HSortSpalte, which is read again on
    ''' every comparison, so the column has to be set before a sort starts. Only text is compared,
    ''' with String.Compare's culture-sensitive, case-sensitive rules, so "10" sorts before "9".
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer
        ''' <summary>
        ''' Returns a negative number, zero or a positive number when x's text sorts before, equal
        ''' to or after y's. Both arguments must be ListViewItems with at least HSortSpalte + 1
        ''' subitems, otherwise the cast or the index throws and the catch block stops the program.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) _
                            As Integer _
                            Implements System.Collections.IComparer.Compare
            Dim HX1 As Integer
22:
            Try

                HX1 = String.Compare(DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text,
                                     DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text)

            Catch ex As Exception
                ' After an error the message is shown, files opened with FileOpen are closed and
                ' End stops the whole application, so Return is reached only after a successful
                ' comparison.
                HSubFehlerText1 = "Fehler in der Routine H5PVKto1.Sortierung " &
                  "Function Compare() !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End
            End Try
            Return HX1
        End Function
    End Class
    Private Sub LblCboVKto1VerHilfe_Click(sender As System.Object, e As System.EventArgs) Handles LblCboVKto1VerHilfe.Click
        ' The heading is stored before the selection check, so HText2 is set even when the method
        ' leaves early.
        HText2 = "Hier bestimmen Sie die weitere Verarbeitung der Zahlungen:" & vbCrLf & vbCrLf
        ' With no entry selected there is nothing to explain, so no popup appears.
        If CboVKto1Ver.SelectedIndex < 0 Then Exit Sub
        Z1 = 1
        ' A linear search in which Z1 runs from 1 to KVerMax to find the TVerText entry equal to
        ' the selected combo text; that index is the processing code tested below. The loop does
        ' not stop at a match, so if the same text appears twice, the later index decides. If no
        ' entry matches, Hilfe is not assigned here and the popup shows whatever text it already
        ' held.
        Do Until Z1 > KVerMax
            If CboVKto1Ver.Items.Item(CboVKto1Ver.SelectedIndex) = TVerText(Z1) Then
                ' Example: if the selected text equals TVerText(4), HVKto1VerArt becomes 4 and
                ' case 4 builds the Nutzfläche text.
                HVKto1VerArt = Z1
                ' Codes 1 to 28 and 61 to 63 are allocation keys that point the user to the
                ' master-data register holding the key values. Codes 30 to 56 describe kinds of
                ' payment, reserves and transfers.
                Select Case HVKto1VerArt
                    Case 1 ' Wohnungsanzahl
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Wohnungsanzahl in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 2 ' Garagenanzahl
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Garagenanzahl in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 3 ' QM-Woh.Fl
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach QM Wohnfläche in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 4 ' QM-Nutzfl.
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Nutzfläche in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 5 ' personen1
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Personenanzahl 1 in den Stammdaten für die Wohnungen, Register Personenschlüssel"
                    Case 6 ' personen2
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Personenanzahl 2 in den Stammdaten für die Wohnungen, Register Personenschlüssel"
                    Case 7 ' personen3
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Personenanzahl 3 in den Stammdaten für die Wohnungen, Register Personenschlüssel."
                    Case 8 ' proz1
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Prozentsatz 1 in den Stammdaten für die Wohnungen, Register Verteilerschlüssel"
                    Case 9 ' proz2
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Prozentsatz 2 in den Stammdaten für die Wohnungen, Register Verteilerschlüssel"
                    Case 10 ' ewa1
                        ' Cases 10 to 14 insert the values HObjGA1Name to HObjGA5Name into the
                        ' text, so the popup shows the names set for the object instead of fixed
                        ' wording.
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Miteigentumsanteilen " & HObjGA1Name & " in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 11 ' ewa2
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Miteigentumsanteilen " & HObjGA2Name & " in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 12 ' ewa3
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Miteigentumsanteilen " & HObjGA3Name & " in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 13 ' ewa4
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Miteigentumsanteilen " & HObjGA4Name & " in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"
                    Case 14 ' ewa5
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Miteigentumsanteilen " & HObjGA5Name & " in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"


                    Case 15 ' Zusatzschl1
                        ' Cases 15 to 21 insert HObjKBezZus1 to HObjKBezZus7 in the same way, one
                        ' per additional key.
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus1 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 16 ' Zusatzschl2
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus2 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 17 ' Zusatzschl3
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus3 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 18 ' Zusatzschl4
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus4 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 19 ' Zusatzschl5
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus5 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 20 ' Zusatzschl6
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus6 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 21 ' Zusatzschl7
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zusatzschlüssel  " & HObjKBezZus7 & " in den Stammdaten für Häuser und Wohnungen, Register Zusatzschlüssel"

                    Case 22 ' ÖffZählerSt1
                        ' Cases 22 to 26 insert the meter labels HObjKBezZ1 to HObjKBezZ5.
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ1 & " in den Stammdaten für Wohnungen, Register Zählerstände"

                    Case 23 ' ÖffZählerSt2
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ2 & " in den Stammdaten für Wohnungen, Register Zählerstände"

                    Case 24 ' ÖffZählerSt3
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ3 & " in den Stammdaten für Wohnungen, Register Zählerstände"

                    Case 25 ' ÖffZählerSt4
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ4 & " in den Stammdaten für Wohnungen, Register Zählerstände"

                    Case 26 ' ÖffZählerSt5
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ5 & " in den Stammdaten für Wohnungen, Register Zählerstände"


                    Case 27 ' Prozentsatz
                        ' For this code the amounts are not derived from master data, so the text
                        ' sends the user to the manual allocation screen.
                        Hilfe = HText2 & "Die Aufteilung der Ausgaben wird manuell erfasst im " &
                           "Bildschirm >Nebenkostenabrechnung erstellen / Manuelle Aufteilung< , " &
                           "z.B. für die Verteilung der Ausgaben gemäß Heizkostenabrechnung"

                    Case 28
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Anzahl der Stellplätze in den Stammdaten für Häuser und Wohnungen, Register Verteilerschlüssel"

                    Case 30 ' Direktabrechnung
                        ' HObjEM = "E" selects the wording for an owners' association. Any other
                        ' value, an empty one included, gets the tenant wording. Cases 31, 32, 40
                        ' and 48 use the same test.
                        If HObjEM = "E" Then ' Eigentümergemeinschaft
                            Hilfe = HText2 & "Direkte Ausgaben für einen einzelnen Woh.-Eigentümer, z. B. eigenes Türschild"
                        Else
                            Hilfe = HText2 & "Direkte Ausgaben für einen einzelnen Mieter, z. B. eigenes Türschild"
                        End If

                    Case 31 ' HausgeldvorjahrNZE
                        If HObjEM = "E" Then ' Eigentümergemeinschaft
                            Hilfe = HText2 & "Zahlungen für die Hausgeldabrechnung des Vorjahres, Nachzahlung oder Erstattung"
                        Else
                            Hilfe = HText2 & "Zahlungen für die Nebenkostenabrechnung des Vorjahres, Nachzahlung oder Erstattung"
                        End If

                    Case 32 ' HausgeldAktjahr
                        If HObjEM = "E" Then ' Eigentümergemeinschaft
                            Hilfe = HText2 & "Hausgeldzahlungen der Eigentümer für das lfd. Jahr für Nebenkosten und Rücklage"
                        Else
                            Hilfe = HText2 & "Zahlungen der Mieter für die Miete und die Vorauszahlungen für die Nebenkosten"
                        End If

                    Case 33 'KautionSon
                        Hilfe = HText2 & "Zahlungen für die Kautionen, Einzahlung oder Erstattung"

                    Case 40 ' NichtUmlegbar
                        If HObjEM = "E" Then ' Eigentümergemeinschaft
                            Hilfe = HText2 & "Zahlungen, die nicht auf die Woh.-Eigentümer umgelegt werden können."
                        Else
                            Hilfe = HText2 & "Zahlungen, die nicht auf die Mieter umgelegt werden können."
                        End If

                    Case 41 ' Rueckl1Zinsen
                        ' Cases 41 to 46 and 51 to 56 insert the reserve labels HObjRueckBez1 to
                        ' HObjRueckBez4, so each reserve's text carries its own name.
                        Hilfe = HText2 & "Zinsgutschriften für die Rücklage " & HObjRueckBez1

                    Case 42 ' Rueckl1Ausgaben
                        Hilfe = HText2 & "Ausgaben, die aus der Rücklage " & HObjRueckBez1 & " bezahlt werden, z. B. Reparaturen"

                    Case 43  ' Rueckl2Zinsen
                        Hilfe = HText2 & "Zinsgutschriften für die Rücklage " & HObjRueckBez2

                    Case 44 ' Rueckl2Ausgaben
                        Hilfe = HText2 & "Ausgaben, die aus der Rücklage " & HObjRueckBez2 & " bezahlt werden, z. B. Reparaturen"

                    Case 45 ' Rueckl3Zinsen
                        Hilfe = HText2 & "Zinsgutschriften für die Rücklage " & HObjRueckBez3

                    Case 46 ' Rueckl3Ausgaben
                        Hilfe = HText2 & "Ausgaben, die aus der Rücklage " & HObjRueckBez3 & " bezahlt werden, z. B. Reparaturen"

                    Case 48
                        If HObjEM = "E" Then ' Eigentümergemeinschaft
                            Hilfe = HText2 & "In der WEG-Verwaltung werden vom lfd. Bankkonto die Anteile für die Rücklage auf das Bankkonto der Rücklagen überwiesen."
                        Else
                            Hilfe = HText2 & "Umbuchungen für das Haus zwischen 2 Bankkonten."
                        End If

                    Case 49
                        Hilfe = HText2 & "Privatentnahmen oder Privateinlagen"

                    Case 51 ' Rueckl1WeitereEin
                        ' The text is built in two assignments, which gives the same result as one
                        ' concatenation.
                        Hilfe = HText2 & "Weitere Einnahmen für die Rücklage " & HObjRueckBez1 & " ,z. B. Vermietung von "
                        Hilfe = Hilfe & "Gemeinschaftseigentum."

                    Case 52 ' Rueckl2WeitereEin
                        Hilfe = HText2 & "Weitere Einnahmen für die Rücklage " & HObjRueckBez2 & " ,z. B. Vermietung von "
                        Hilfe = Hilfe & "Gemeinschaftseigentum."

                    Case 53 ' Rueckl3WeitereEin
                        Hilfe = HText2 & "Weitere Einnahmen für die Rücklage " & HObjRueckBez3 & " ,z. B. Vermietung von "
                        Hilfe = Hilfe & "Gemeinschaftseigentum."

                    Case 54 ' Rueckl4Zinsen
                        Hilfe = HText2 & "Zinsgutschriften für die Rücklage " & HObjRueckBez4

                    Case 55 ' Rueckl4Ausgaben
                        Hilfe = HText2 & "Ausgaben, die aus der Rücklage " & HObjRueckBez4 & " bezahlt werden, z. B. Reparaturen"

                    Case 56 ' Rueckl4WeitereEin
                        Hilfe = HText2 & "Weitere Einnahmen für die Rücklage " & HObjRueckBez4 & " ,z. B. Vermietung von "
                        Hilfe = Hilfe & "Gemeinschaftseigentum"

                        '-----------------------------------

                    Case 61 '' ÖffZählerSt1+2+3
                        ' Cases 61 to 63 join three consecutive meter labels with "und": 61 uses
                        ' meters 1, 2 and 3, 62 uses 2, 3 and 4, and 63 uses 3, 4 and 5.
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ1 & " und " & HObjKBezZ2 & " und " & HObjKBezZ3 & " in den Stammdaten für Wohnungen, Register Zählerstände."

                    Case 62 '' ÖffZählerSt2+3+4
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ2 & " und " & HObjKBezZ3 & " und " & HObjKBezZ4 & " in den Stammdaten für Wohnungen, Register Zählerstände."

                    Case 63 '' ÖffZählerSt3+4+5
                        Hilfe = HText2 & "Aufteilung der Ausgaben nach Zählerständen  " & HObjKBezZ3 & " und " & HObjKBezZ4 & " und " & HObjKBezZ5 & " in den Stammdaten für Wohnungen, Register Zählerstände."

                    Case Else
                        ' Codes without a case, such as 29 or 34, leave the whole method at once:
                        ' no popup is shown and the remaining TVerText entries are not checked.
                        Exit Sub

                End Select
            End If
            Z1 = Z1 + 1
        Loop

        ' The popup is anchored 100 pixels right of and 20 pixels below the combo's top-left
        ' corner, converted to screen coordinates because ShowPopup expects a screen position.
        Help.ShowPopup(Me, Hilfe,
                        CboVKto1Ver.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub MnuAnzStObj_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnzStObj.Click
111:
        Try
            ' The current object number is handed to the next form through HUebergabeObjNr, and
            ' HAufrufObj1Anz = "VKto1" records which form made the call. Both are set before Show.
            HUebergabeObjNr = H6ObjNr
133:
            HAufrufObj1Anz = "VKto1"
            ' This form is disabled so that input goes to the opened form. Show is non-modal, so
            ' the handler returns at once and this form stays disabled.
            Me.Enabled = False
            H5PObj1Anz.Show()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
              ".MnuAnzStObjStamm !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnzEhtSuAbr_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnzEhtSuAbr.Click
112:
        Try
            HUebergabeObjNr = H6ObjNr
133:
            ' Same hand-over as MnuAnzStObj_Click, but the caller is recorded in HAufrufEhtSuAbr,
            ' and here the other form is shown before this one is disabled.
            HAufrufEhtSuAbr = "VKto1"
            H5PEhtSuAbr.Show()
            Me.Enabled = False
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
              ".MnuAnzEhtSuAbr !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub MnuAnsichtBsBackColor_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
34:
        Try
            ' The user picks the colour through Haus6Start. Its BackColor is read only after that
            ' call returns, so the new colour is the one copied to this form.
            Haus6Start.SubBsBackColor()
            Me.BackColor = Haus6Start.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    Private Sub MnuAnsichtBsFontFelder_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:
        Try
            ' The field font is chosen first, and then SubBsFelderAkt runs on this form. In the
            ' reverse order this form would keep the old setting.
            Haus6Start.SubBsSchriftFelder()
            SubBsFelderAkt()
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


    Private Sub MnuAnsichtBsFontMenus_Click(sender As System.Object, e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:
        Try
            Haus6Start.SubBsSchriftMenus()
            ' The LblBsFontMenus label on Haus6Start holds the chosen menu font. Both menu strips
            ' take it, so the two menus look the same.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try


    End Sub

    Private Sub ButtonKeinKontoErfassen_Click(sender As System.Object, e As System.EventArgs) Handles ButtonKeinKontoErfassen.Click
        ' Each of the three buttons first hides the group box. Erfassen then calls
        ' SubVKto1Erfassen, Muster calls SubVKto1MusterHAUS6, and Abbruch only hides the box.
        GroupBoxKeinKonto.Visible = False
        SubVKto1Erfassen()
    End Sub
    Private Sub ButtonKeinKontoMuster_Click(sender As System.Object, e As System.EventArgs) Handles ButtonKeinKontoMuster.Click
        GroupBoxKeinKonto.Visible = False
        SubVKto1MusterHAUS6()
    End Sub
    Private Sub ButtonKeinKontoAbbruch_Click(sender As System.Object, e As System.EventArgs) Handles ButtonKeinKontoAbbruch.Click
        GroupBoxKeinKonto.Visible = False
        Exit Sub
    End Sub

    Private Sub ListViewObjNr_Click(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.Click
22:
        Try
            ' The height alone records whether the list is open: exactly HListViewObjNrHoeheVoll
            ' counts as open, and any other height counts as closed.
            If ListViewObjNr.Height = HListViewObjNrHoeheVoll Then ' Komplettes Listview schließen
                ListViewObjNr.Height = HListViewObjNrHoeheKlein
                ' With no row selected the index is -1 and nothing is scrolled, as in the Leave handler.
                If ListViewObjNr.SelectedItems.Count > 0 Then HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0) Else HListViewObjNrIndex = -1      ' Index besorgen
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()   ' Angeklickte Zeile sichtbar machen
                End If
                ' Bringing the list to the front keeps it above neighbouring controls that it
                ' overlaps at either height.
                ListViewObjNr.BringToFront()

            Else ' komplettes Listview öffnen
                ' Example: with HListViewObjNrMaxAnz = 5, a list of 5 items stays small, while 6
                ' items make it open to full height.
                If ListViewObjNr.Items.Count > HListViewObjNrMaxAnz Then ' nur öffnen, wenn mehr Einträge da sind
                    ListViewObjNr.Height = HListViewObjNrHoeheVoll
                    ListViewObjNr.BringToFront()
                End If
            End If
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNr.Click !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_Leave(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.Leave
22:
        Try
            ' Losing focus always closes the list, whatever state it was in, so an opened list
            ' cannot stay over other controls once focus moves on.
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            If ListViewObjNr.SelectedItems.Count > 0 Then
                HListViewObjNrIndex = ListViewObjNr.SelectedIndices(0)      ' Index besorgen
                If HListViewObjNrIndex >= 0 Then
                    ListViewObjNr.Items.Item(HListViewObjNrIndex).EnsureVisible()   ' Angeklickte Zeile sichtbar machen
                End If
            End If
            ' The leave colour is restored after collapsing; Enter and MouseEnter set the enter
            ' colour again.
            ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewObjNrNr.Leave !" & vbLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    Private Sub ListViewObjNr_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.MouseEnter
        ' The colours come from the LblColorEnter and LblColorLeave labels on Haus6Start, so
        ' changing those labels changes every handler here. MouseLeave restores the leave colour
        ' even while the list still has focus.
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewObjNr_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.MouseLeave
        ListViewObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewObjNr_Enter(sender As System.Object, e As System.EventArgs) Handles ListViewObjNr.Enter
        ListViewObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub


    Private Sub ListViewVKtoNr_Enter(sender As System.Object, e As System.EventArgs) Handles ListViewVKtoNr.Enter
        ' Same colour scheme as ListViewObjNr, but ListViewVKtoNr has no height toggle.
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewVKtoNr_Leave(sender As System.Object, e As System.EventArgs) Handles ListViewVKtoNr.Leave
        ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewVKtoNr_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ListViewVKtoNr.MouseEnter
        ListViewVKtoNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewVKtoNr_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ListViewVKtoNr.MouseLeave
        ListViewVKtoNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuAusVermo_Click(sender As System.Object, e As System.EventArgs) Handles MnuAusVermo.Click
        ' FileClose closes every file opened with FileOpen before the form closes. Me.Close can be
        ' cancelled, for example by a FormClosing handler; the form is then still visible and
        ' H5PVermo is not opened.
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PVermo.Show()
    End Sub

    Private Sub LblCboVKto1VerHilfe_MouseEnter(sender As System.Object, e As System.EventArgs) Handles LblCboVKto1VerHilfe.MouseEnter
        ' Highlights the help label while the mouse is over it, with the same Haus6Start colours
        ' as the list views.
        LblCboVKto1VerHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblCboVKto1VerHilfe_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LblCboVKto1VerHilfe.MouseLeave
        LblCboVKto1VerHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub MnuBuchAltDatLoe_Click(sender As System.Object, e As System.EventArgs) Handles MnuBuchAltDatLoe.Click
        ' Same close-then-switch order as MnuAusVermo_Click: H5PAltDatLoe opens only if this form
        ' really closed.
        FileClose()
        Me.Close()
        If Me.Visible Then Exit Sub
        H5PAltDatLoe.Show()

    End Sub

End Class
