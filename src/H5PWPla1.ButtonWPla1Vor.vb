Partial Friend Class H5PWPla1
    Inherits System.Windows.Forms.Form

    ' *** sub-Programm zur Formatierung der Bildschirmoberfläche
    ' *** nach Umstellung der FONT-Parameter der selektierten Bildschirmseite
    Private Sub SubBsFelderAkt()
33:     Try
            ' Each control takes the field font held by the label on Haus6Start, so this screen
            ' follows the font chosen there; MnuAnsichtBsFontFelder_Click calls this right after
            ' Haus6Start.SubBsSchriftFelder.
            LblWPla1Oben1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla1Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPWPla1Von.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla1Bis.Font = Haus6Start.LblBsFontFelder.Font
            DTPWPla1Bis.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla1AltVon.Font = Haus6Start.LblBsFontFelder.Font
            DTPWPla1AltVon.Font = Haus6Start.LblBsFontFelder.Font
            LblWPla1AltBis.Font = Haus6Start.LblBsFontFelder.Font
            DTPWPla1AltBis.Font = Haus6Start.LblBsFontFelder.Font
            ButtonWPla1Vor.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex1 As Exception
            ' Err.Erl gives the last numbered label reached before the error, which locates the
            ' failing step in the message.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            ' Every open file is closed before End stops the whole program.
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Copies the house list of Haus6Start into this screen's list and then selects the same house.
    ''' </summary>
    Sub SubListViewObjNrFuellen()
        Try
            'Objekte aus Haus6Start übernehmen
            ListViewObjNr.Columns.Clear()
            ' Columns are cleared too, so a second fill does not add them twice.
            ListViewObjNr.Items.Clear()
            ' Without a sorter, rows keep the order they are added in, so index Z1 points to the
            ' same house in both lists when the selection is copied below.
            ListViewObjNr.ListViewItemSorter = Nothing

115:        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1
                ' Each column keeps the heading text, width and alignment of the start screen.
                ListViewObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, Haus6Start.ListViewObjNr.Columns(Z1).Width, Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
            Next

180:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Haus6Start.LVItemObjNr and H5PKonst.HText1 are reused here as scratch holders,
                ' so their earlier values are overwritten.
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(0).Text
                LVItemObjNr = ListViewObjNr.Items.Add(H5PKonst.HText1)
                ' Each source row needs one subitem per column; a shorter row raises an exception
                ' and the handler ends the program.
                For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                    H5PKonst.HText1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                    LVItemObjNr.SubItems.Add(H5PKonst.HText1)
                Next Z2
            Next Z1

            'Selektiertes Item selektieren
190:        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                ' Only the first selected house is copied, because of the Exit For.
                If Haus6Start.ListViewObjNr.Items(Z1).Selected = True Then
                    ' Selecting the row can raise this form's SelectedIndexChanged handler, which
                    ' reads that house and presets the date pickers.
                    ListViewObjNr.Items(Z1).Selected = True
                    ListViewObjNr.Items.Item(Z1).EnsureVisible()
                    Exit For
                End If
            Next Z1

        Catch excpt As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbCrLf _
                                     & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The Weiter button checks the stored data, reads and checks the plan months, builds the
    ''' heading and passes on to H5PWPla2.
    ''' </summary>
    Private Sub ButtonWPla1Vor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonWPla1Vor.Click
        Try
10:         If HTVKtoGeladen = False Then
                ' HTVKtoGeladen is set by SubVKtoTLaden when a house is selected.
                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbNewLine &
                        "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            'Ehtdatei öffnen und Satzanzahl feststellen
            SubEht6Open()
            ' The record count is the file length divided by the record length, with the remainder
            ' dropped: 1200 bytes with 120-byte records gives 10, and a file shorter than one
            ' record gives 0.
            HEhtSatzAnz = CType(Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen), Int32)
            ' Only the count is needed here, so the file is closed at once.
            FileClose(DNr6Eht)
            If HEhtSatzAnz = 0 Then
                MsgBox("Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbNewLine &
                        "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            'Planmonate von-bis aus DateTimePicker lesen
20:         HWPlaAbMoVonString = Mid(DTPWPla1Von.Value, 4, 7)
            HWPlaAbMoVonDate = CType(HWPlaAbMoVonString, Date)
            HWPlaAbMoBisString = Mid(DTPWPla1Bis.Value, 4, 7)
            HWPlaAbMoBisDate = CType(HWPlaAbMoBisString, Date)
            ' Equal von and bis months are allowed; only a bis month before the von month stops
            ' here.
            If HWPlaAbMoBisDate < HWPlaAbMoVonDate Then
                MsgBox("Wirtschaftsplanmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            'Vergleichsmonate des Vorjahres
30:         HWPlaAltAbMoVonString = Mid(DTPWPla1AltVon.Value, 4, 7)
            ' The prior-year months are taken without an order check; H5PWPla2 uses them as
            ' inclusive bounds when it sums the old expenses.
            HWPlaAltAbMoVonDate = CType(HWPlaAltAbMoVonString, Date)
            HWPlaAltAbMoBisString = Mid(DTPWPla1AltBis.Value, 4, 7)
            HWPlaAltAbMoBisDate = CType(HWPlaAltAbMoBisString, Date)

            'Labeltext für den Wirtschaftsplan erzeugen
            HWPlaLblOben1 = "Wirtschaftsplan für das Haus Nr. " & H6ObjNr.ToString() & Space(1) & Trim(HObjStr)
            ' H5PWPla2 shows this text as its heading when it loads.
            HWPlaLblOben1 = HWPlaLblOben1 & "  für die Monate " & HWPlaAbMoVonString & " bis " & HWPlaAbMoBisString

            'Dateien schließen, Formular beenden, Planbeträge je Konto anzeigen
            FileClose()
            ' Closing raises FormClosing, which copies the house list back to Haus6Start before
            ' the next screen opens.
            Me.Close()
            H5PWPla2.Show()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name &
                                ".ButtonWPla1Vor!" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' The house list of the start screen is rebuilt from this screen's list, so changes made here,
    ''' such as the marker in column 0, carry over.
    ''' </summary>
    Private Sub H5PWPla1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo ERRORHandler

100:    FileClose()

        'Änderungsstand des ListViewObjNr retten:
200:    Haus6Start.ListViewObjNr.Items.Clear()
        Haus6Start.ListViewObjNr.ListViewItemSorter = Nothing
        ' Only the heading texts are copied; the start screen must have at least as many columns
        ' as this list.
        For Z1 = 0 To ListViewObjNr.Columns.Count - 1
            Haus6Start.ListViewObjNr.Columns(Z1).Text = ListViewObjNr.Columns(Z1).Text
        Next Z1

222:    For Z1 = 0 To ListViewObjNr.Items.Count - 1
            ' Rows are added in this list's order, so the selection below can be copied by Index.
            LVItemObjNr = ListViewObjNr.Items.Item(Z1)
224:        Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Add(LVItemObjNr.SubItems(0).Text)
            For Z2 = 1 To ListViewObjNr.Columns.Count - 1
226:            Haus6Start.LVItemObjNr.SubItems.Add(LVItemObjNr.SubItems(Z2).Text)
            Next Z2
        Next Z1

230:    For Each LVItemObjNr In ListViewObjNr.SelectedItems
            Haus6Start.ListViewObjNr.Items.Item(LVItemObjNr.Index).Selected = True
        Next LVItemObjNr

        ' Exit Sub keeps the normal path out of the error handler.
        Exit Sub
ERRORHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' The Enter key moves focus to the next control, as Tab does.
    ''' </summary>
    Private Sub H5PWPla1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        On Error GoTo ERRORHandler
111:    Select Case Asc(eventArgs.KeyChar)
            ' Asc of the Enter character is 13, the value of Keys.Return.
            Case System.Windows.Forms.Keys.Return
                eventArgs.KeyChar = "" 'Vermeide Piepton
                eventArgs.Handled = True 'Vermeide Piepton
                ' SendKeys posts a Tab keystroke, so focus moves along the tab order.
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
        Exit Sub
ERRORHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

End Class
