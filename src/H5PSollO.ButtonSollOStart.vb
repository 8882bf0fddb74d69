' Option Strict Off lets the code below convert implicitly, for example assigning ListView text
' straight to the numeric H6ObjNr and passing DateTimePicker values to Mid and Left as strings.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form
    '
    Private Sub SubListViewBuTexteFuellen() 'bis 03.09.1999 (alles hier) waren in der Schleife immer alle Einträge(auch doppelte) in der Liste !
        ' Loop variable for the selected rows of Haus6Start.ListViewObjNr.
        Dim LVITEM1 As System.Windows.Forms.ListViewItem
        '
        '08.10.98 oS
        '12.02.99 fertig  (geändert: in ListeObjNr)
        '29.10.2011 minimiert
        '
        '               19.12.20 32bit
25:     Try
            '
            '-----------------------------------------------------------------------------------
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                ' With no house rows there is no house number to read, so the method stops before
                ' touching any file.
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            '-----------------------------------------------------------------------------------
190:        H6ObjNr = 0
            '
240:        For Each LVITEM1 In Haus6Start.ListViewObjNr.SelectedItems
                ' The item is also stored on Haus6Start.LVItemObjNr, so that shared field points
                ' at the last selected row after the loop.
                Haus6Start.LVItemObjNr = LVITEM1
242:            If IsNumeric(Haus6Start.LVItemObjNr.SubItems(1).Text) = False Then
                    MsgBox("Fehler der ObjNr in Routine SubListViewBuTexteFuellen() im Teil >markiertes Haus suchen<")
                    Exit Sub
                End If
246:            H6ObjNr = Haus6Start.LVItemObjNr.SubItems(1).Text
            Next LVITEM1
            ' H6ObjNr stays 0 when no row is selected, so this check also catches an empty
            ' selection. With several rows selected, the last one's number is used.
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            '
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            '
            ListViewBuTexte.Columns.Clear()
            ' The first column shows the text. The hidden second column holds the sort key added
            ' together with each item.
            ListViewBuTexte.Columns.Add("alte Buchungstexte übernehmen, Klick hier " & HPfeilSortAb, ListViewBuTexte.Width - HW24 + HW3, HorizontalAlignment.Left)
            ListViewBuTexte.Columns.Add(vbNullString, 0) 'dummy = unsichtbar
            ListViewBuTexte.Items.Clear()
            ' With no sorter set, items stay in the order they are added during the fill. Sorting
            ' is done once by SubListViewBuTexteSORT after all records are read.
            ListViewBuTexte.ListViewItemSorter = Nothing
            '
300:        SubZal6Open()
            ' Gives the number of whole records in the file. For example, a length of 1000 with a
            ' record length of 100 gives 10. A trailing partial record is dropped by Int.
            IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen) 'Teilen durch die Satzlänge !
            FileClose(DNr6Zal)
            '
            '-- alle Texte einlesen
320:        For IndZalAnf = 1 To IndZalEnd
                ' The loop index is put into HZalSatzNr before each open and read. SubZal6GetH
                ' then fills HZalSKZ and HZalText1 to HZalText3, which are checked below. The file
                ' is reopened and closed for every record.
                HZalSatzNr = IndZalAnf
                SubZal6Open()
                SubZal6GetH()
                FileClose(DNr6Zal)
                '-- nur Bu-Texte
                If HZalSKZ = "ZAL63" Or HZalSKZ = "ZAL64" Then 'SKZ NUR zum Auffinden der Bu-Texte
                    ' HBuTextSp starts as true and is cleared by any reason not to add the text.
                    ' Only when it is still true after all checks is the text added.
                    HBuTextSp = True
                    'neue zusammensetzen
                    HZwString1 = HZalText1 & HZalText2 & HZalText3
                    ' A first character below 32, such as a low-value byte, marks an unused text
                    ' field. Such a record is skipped.
                    If Asc(VB.Left(HZwString1, 1)) < 32 Then
                        HBuTextSp = False 'Feld ist Lowvalues
                    Else
                        ' Forty-five spaces is the blank form of the three 15-character text
                        ' fields joined together.
                        If HZwString1 = Space(45) Then
                            HBuTextSp = False 'nix gefunden
                        Else
                            ' This is a linear search of the texts already listed, so each
                            ' distinct text is listed once however many records carry it.
                            For IndBuTexte = 0 To ListViewBuTexte.Items.Count - 1
                                LVItemBuTexte = ListViewBuTexte.Items.Item(IndBuTexte)
                                HZwString2 = LVItemBuTexte.SubItems(0).Text
                                If Asc(VB.Left(HZwString2, 1)) < 32 Then
                                    HBuTextSp = False 'Feld ist Lowvalues
                                Else
                                    If HZwString2 = Space(45) Then
                                        HBuTextSp = False 'nix gefunden
                                    Else
                                        '-- Text schon in der Liste -> nicht eintragen
                                        If HZwString1 = HZwString2 Then
                                            HBuTextSp = False
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next IndBuTexte 'Ende Alle Texte in der Liste durchsuchen
                            '-- Text noch nicht in der Liste -> eintragen
                            If HBuTextSp = True Then
                                LVItemBuTexte = ListViewBuTexte.Items.Add(HZwString1)
                                ' SubSortAlphaFeldAb takes its input in HSortAlphaFeldAbVorgabe
                                ' and returns its result in HSortAlphaFeldAbAusgabe. That result
                                ' is stored as the hidden sort key.
                                HSortAlphaFeldAbVorgabe = HZwString1
                                SubSortAlphaFeldAb()
                                LVItemBuTexte.SubItems.Add(HSortAlphaFeldAbAusgabe)
                            End If
                        End If
                    End If
                End If
            Next IndZalAnf
            Cursor = System.Windows.Forms.Cursors.Default
            '-----------------------------------------------------------------------------------
            '
            '-------------------------------------------
340:        HMarkierteSpalte = 0
            ' After the sort, the unit display is refilled. SubListViewAnzeigeEhtNrFuellen
            ' therefore runs only after a successful house check and text load.
            SubListViewBuTexteSORT()
            '
            SubListViewAnzeigeEhtNrFuellen()
            '
        Catch excpt As Exception
            ' Err.Erl reports the last numeric label passed before the error. FileClose() without
            ' arguments closes every open file, and End then terminates the whole application.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBuTexteFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '


    Private Sub SubBsFelderAkt() 'heir MENÜ - zeiZeile j/n
        '
        '17.09.2011  neu
        '
66:     Try
            'alles immer gleich
            '21.12.20 nicht mehr MSFlexGrid1

            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            ' MenuStrip1 above and MenuStrip2 take the menu font from LblBsFontMenus on
            ' Haus6Start. Every other control listed takes the field font from LblBsFontFelder, so
            ' the two labels on the start form set this form's fonts.
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            LblSollOUeb1.Font = Haus6Start.LblBsFontFelder.Font
            LblSollODatum.Font = Haus6Start.LblBsFontFelder.Font
            DTPSollODatum.Font = Haus6Start.LblBsFontFelder.Font
            ButtonSollOAnzNeuEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            LblSollOAbMo.Font = Haus6Start.LblBsFontFelder.Font
            DTPSollOAbMo.Font = Haus6Start.LblBsFontFelder.Font
            LblSollOTextE.Font = Haus6Start.LblBsFontFelder.Font
            TxtSollOTextE.Font = Haus6Start.LblBsFontFelder.Font
            LblSollOTextM.Font = Haus6Start.LblBsFontFelder.Font
            TxtSollOTextM.Font = Haus6Start.LblBsFontFelder.Font
            LblSollOText3.Font = Haus6Start.LblBsFontFelder.Font
            TxtSollOText3.Font = Haus6Start.LblBsFontFelder.Font
            ButtonSollOStart.Font = Haus6Start.LblBsFontFelder.Font
            LblSollOFertig.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewAnzeigeEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewAnzeigeEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewBuTexte.Font = Haus6Start.LblBsFontFelder.Font
        Catch excpt As Exception
            ' Uses the same error handling as the other methods: report, close all files, end the
            ' program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
        '
    End Sub
    '
    '
    Private Sub ButtonSollOStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonSollOStart.Click
        '
        '14.05.1999 grundlegend geändert i.Z.m. Ehtsatz 610
        '
        Try
            '
5:          LblSollOFertig.Visible = False
            '
            '-- Indexsatz nicht eingerichtet
10:         If Haus6Start.ListViewObjNr.Items.Count = 0 Then Exit Sub
            '-- es ist keine Wohnung angezeigt
            If ListViewAnzeigeEhtNr.Items.Count < 3 Then
                ' At least three rows must be shown. Rows whose second and last columns are not
                ' both numeric are skipped below as header rows.
                MsgBox("keine Wohnung für die Sollstellung angezeigt !" & vbCrLf & "<Anzeige neu> klicken.", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If
            '
            HSoAnzaO = 0
            '
200:        For Z4 = 0 To ListViewAnzeigeEhtNr.Items.Count - 1
                LVItemAnzeigeEhtNr = ListViewAnzeigeEhtNr.Items.Item(Z4)
                ' Column 1 holds the house number, and the last column holds the record number of
                ' the unit, which is loaded into HEhtSatzNr.
                HText1 = LVItemAnzeigeEhtNr.SubItems(1).Text
                HText2 = LVItemAnzeigeEhtNr.SubItems(ListViewAnzeigeEhtNr.Columns.Count - 1).Text
                '
                '-- Kopfzeile nachladen und jede Haus-Kopfzeile wird übersprungen und für die hinteren Zeilen mit Wert gefüllt
                If IsNumeric(HText1) = True And IsNumeric(HText2) = True Then
                    '
                    H6ObjNr = HText1
                    If H6ObjNr < 1 Or H6ObjNr > 999 Then
                        MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                        Exit Sub
                    End If
                    '
300:                HEhtSatzNr = HText2
                    ' The unit record is read before SubEhtLfdMiete so that the running rent is
                    ' worked out from that unit's data.
                    SubEht6Open()
                    SubEht6GetH() 'ihm wird die Anzahl Ehts gegeben, die sortiert ausgegeben werden sollen
                    FileClose(DNr6Eht)
                    'Exit For nicht nötig
                    '
                    '-------------------------------------------------------------------
                    'Ltd.Mietberechnung (laufende Miete), siehe auch Eht-Anzeige !
                    HAbMoLfdMieteMMJJJJ = Mid(DTPSollOAbMo.Value, 4, 7)
                    ' HAbMoLfdMieteMMJJJJ, set just above, gives the month. Mid from character 4
                    ' for 7 characters turns a date printed as day.month.year with two-digit day
                    ' and month into month.year.
                    SubEhtLfdMiete() 'ermittelt jeweils die laufende Miete
                    '
                    '-------------------------------------------------------------------
                    SubZal6Form()
                    ' ZAL63 is one of the two codes that SubListViewBuTexteFuellen collects texts
                    ' from. The texts posted here therefore appear in that list later.
                    HZalSKZ = "ZAL63"
                    '
                    If HEhtEM = "E" Then HZalText1 = TxtSollOTextE.Text
                    ' If HEhtEM is neither E nor M, HZalText1 keeps whatever SubZal6Form left in
                    ' it.
                    If HEhtEM = "M" Then HZalText1 = TxtSollOTextM.Text
                    HZalText2 = TxtSollOText3.Text
                    HZalEhtNr1 = HEhtNr1
                    HZalEhtNr2 = HEhtNr2
                    '
                    If HEhtEM = "E" Then
                        ' Heating is folded into the service-charge field, and the heating field
                        ' is zeroed. For example, 100 plus 50 posts 150 with 0 for heating.
                        HZalENK = HEhtELNK + HEhtELHz  'jetzt alle E-Ehts ohne Heizung
                        HZalEHz = 0
                        HZalERueck1 = HEhtELRueck1 '28.06.12 ??? ersetzt 15.02.2011 neu
                        HZalERueck2 = HEhtELRueck2 '28.06.12 ??? ersetzt 15.02.2011 neu
                        HZalERueck3 = HEhtELRueck3 '15.02.2011, er-Satz 610
                        HZalERueck4 = HEhtELRueck4 '15.02.2011, er-Satz 610
                    End If
                    If HEhtEM = "M" Then
                        HZalMKMiete = HEhtMLKMiete
                        HZalMGSMiete = HEhtMLGSMiete
                        ' The same folding as for E units: heating is added into HZalMNK, and
                        ' HZalMHz is set to 0.
                        HZalMNK = HEhtMLNK + HEhtMLHz 'jetzt muessen auch alle M-Ehts dynamisch gesammelt werden, damit sie auch bei HK eingelsen werden, sonst Null
                        HZalMHz = 0
                    End If
                    '
                    HZalDat = VB.Left(DTPSollODatum.Value, 10)
                    '
                    '----------------------------------------
                    '15.02.12
                    HZalAbMo = Mid(DTPSollOAbMo.Value, 4, 7)
                    '
                    SubZal6Open()
                    ' Sets the record number to one past the last whole record, so the posting is
                    ' appended. For example, a length of 1000 with a record length of 100 gives
                    ' record 11.
                    HZalSatzNr = CInt(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen + 1) 'Teilen durch die Satzlänge !
                    '
                    SubZal6PutH()
                    FileClose(DNr6Zal)
                    '
                    HSoAnzaO += 1
                    '
                    SubObj6Open() 'S.Eröffnung Hausdatei, Lesen und Sortieren
                    ' The house record is read, its HObjlSoll date set to the posting date, and
                    ' written back, all between one open and close.
                    SubObj6GetH()
                    '-- Sollabrechnung
                    HObjlSoll = VB.Left(DTPSollODatum.Value, 10)
                    SubObj6PutH()
                    FileClose(DNr6Obj)
                    '-- ListViewObjNr aktualisieren
580:                For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
582:                    Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
583:                    If H6ObjNr = CShort(Haus6Start.LVItemObjNr.SubItems(1).Text) Then
584:                        '-- alte Abrechnung durch die aktuelle ersetzen
                            ' The matching row on the start form gets the new date at once,
                            ' without a reload.
                            Haus6Start.LVItemObjNr.SubItems(4).Text = HObjlSoll
                            ' Column 9 gets the day count from HDate1900 to the date, formatted by
                            ' FunNumDru60.
                            HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlSoll), Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
                            Haus6Start.LVItemObjNr.SubItems(9).Text = FunNumDru60(HNumI)
                            ' Column 15 gets the day count from the date to HDate2100, a number
                            ' that grows as the date gets earlier.
                            HNumI = DateDiff(DateInterval.Day, CDate(HObjlSoll), HDate2100, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
                            Haus6Start.LVItemObjNr.SubItems(15).Text = FunNumDru60(HNumI)
                            ' Only the first row with this house number is updated.
                            Exit For
                        End If
                    Next Z1
                End If
            Next Z4
            '
            '
            Cursor = System.Windows.Forms.Cursors.Default
            '
            '-------------------------------------------
600:        HZwString1 = TxtSollOTextE.Text
            ' Each text is padded to 15 characters so the combined entry has the 45-character
            ' layout that picking it from the list splits back into the three fields. For
            ' example, a 5-character text gets 10 spaces. A longer text is not cut, so the next
            ' field starts later.
            If VB.Len(HZwString1) < 15 Then HZwString1 = HZwString1 & Space(15 - VB.Len(HZwString1))
            HZwString1 = HZwString1 & TxtSollOTextM.Text
            If VB.Len(HZwString1) < 30 Then HZwString1 = HZwString1 & Space(30 - VB.Len(HZwString1))
            HZwString1 = HZwString1 & TxtSollOText3.Text
            ' When all three text boxes are empty, the result is 45 spaces, the blank value that
            ' SubListViewBuTexteFuellen skips.
            If VB.Len(HZwString1) < 45 Then HZwString1 = HZwString1 & Space(45 - VB.Len(HZwString1))
            ' As in SubListViewBuTexteFuellen, a text already in the list is not entered again.
450:        SubBuTextEintragen(ListViewBuTexte, HZwString1)
            '
            '-------------------------------------------
            HMarkierteSpalte = 0
            ' The texts are sorted again so the entry just added takes its place in the order.
            SubListViewBuTexteSORT()
            '
            LblSollOFertig.Visible = True
            ' The count covers every unit row processed across all houses shown, not only the one
            ' selected.
            LblSollOFertig.Text = HSoAnzaO & " Sollstellungen für alle Häuser gebucht ! "
            '
            '
        Catch excpt As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonSollOStart.Click !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    '
    '
    Private Sub H5PSollO_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '
        '05.03.2001 auf V5 kopiert
        '
111:    Try
            '
            LblSollOFertig.Visible = False
            ' Asc of the typed character tells Esc (27) and Enter (13) apart. All other keys pass
            ' through unchanged.
            Select Case Asc(eventArgs.KeyChar)
                Case 27 'ESC
                    ' Esc shrinks the text list only when it is at full height. At any other
                    ' height it has no effect.
                    If ListViewBuTexte.Height = HListViewBuTexteHoeheVoll Then
                        ListViewBuTexte.Height = HListViewBuTexteHoeheKlein
                    End If
                Case 13
                    ' The Enter key is swallowed and replaced by a Tab, so focus moves on to the
                    ' next control.
                    eventArgs.KeyChar = ChrW(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}") 'sonst Ton
            End Select
        Catch excpt As Exception
            ' Uses the same error handling as the other methods in this form.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '
    '
End Class
