' Builds a semicolon-delimited text file for Word to use as a mail-merge data source, and routes
' this form's menus to other forms. SubWordgOUebergabeStart asks for a target file and deletes any
' old copy. It opens the file in binary mode under the file number kept in DNrWord and writes the
' text that SubWordUebergabeFeldNamen leaves in HText1. SubWordUebergabeSchreiben then appends one
' record from the shared H-fields on each call, so the start routine must have opened DNrWord
' first. The file stays open between calls and is closed by FileClose, which each navigating menu
' handler runs before closing the form.
Imports System.IO
Partial Class H5PWordgO
    Inherits System.Windows.Forms.Form

    '===========================================================================
    'Deklaration der Formvariablen
    '===========================================================================

    '---------------------------------------------------------------------------
    'Übergabedaten werden erzeugt
    '---------------------------------------------------------------------------
    Sub SubWordUebergabeSchreiben()
        ' Writes one record of 34 fields, appending each value followed by a semicolon through
        ' FilePut, and ends the record with vbCrLf after the fifth GA value. The fields are
        ' matched to the header line by position, so adding, removing or reordering a field here
        ' must be matched in the first line of the file. The numeric labels 110 to 300 exist so
        ' that Err.Erl in the handler can report the last label passed.
        Try
            'Übergabedaten aufbereiten
110:        HFunAnz1 = H6ObjNr

            ' FunAnz3N formats the house number copied from H6ObjNr into HFunAnz1, and its
            ' formatted text becomes the first field.
            HText1 = FunAnz3N(HFunAnz1) & ";"
            FilePut(DNrWord, HText1)

120:        HText1 = RTrim(HObjStr) & ";"
            ' Street and place of the house are only right-trimmed, so leading blanks survive,
            ' while the postcode is written exactly as stored.
            FilePut(DNrWord, HText1)

130:        HText1 = HObjPLZ & ";"
            FilePut(DNrWord, HText1)

            HText1 = RTrim(HObjOrt) & ";"
            FilePut(DNrWord, HText1)

            ' FunAnzEhtNr12 combines the two unit numbers into one field, so they occupy a single
            ' column.
            HFunAnz1 = HEhtNr1
            HFunAnz2 = HEhtNr2
            HText1 = FunAnzEhtNr12(HFunAnz1, HFunAnz2) & ";"
            FilePut(DNrWord, HText1)

            ' Both name lines and the unit street are written without trimming, so any padding in
            ' these variables ends up inside the field.
            HText1 = HEhtName1 & ";"
            FilePut(DNrWord, HText1)

            HText1 = HEhtName2 & ";"
            FilePut(DNrWord, HText1)

            HText1 = HEhtStr & ";"
            FilePut(DNrWord, HText1)

            'Wenn Landessymbol nicht gedruckt werden soll
            'Nur als alphanumersicher Form prüfen
            HZwAlphaFeld = HEhtLand
            ' If the check returns True, the trimmed value is followed by a spaced dash, so " X "
            ' becomes "X -  ;". Otherwise the column is written empty, which keeps the record's
            ' field count unchanged.
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = (Trim(HEhtLand) & " -  ;")
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)

            HText1 = (HEhtPLZ) & ";"
            FilePut(DNrWord, HText1)

            HText1 = Trim(HEhtOrt) & ";"
            FilePut(DNrWord, HText1)

            HText1 = Trim(HEhtLage) & ";"
            FilePut(DNrWord, HText1)

            HText1 = Trim(HEhtAnrede1) & ";"
            FilePut(DNrWord, HText1)

            ' The same check-or-empty pattern is used for the second salutation and for each of
            ' the five Z numbers. A failed check still writes a lone semicolon, which keeps every
            ' later column in its place.
            HZwAlphaFeld = HEhtAnrede2
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = Trim(HEhtAnrede2) & ";"
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)


            HZwAlphaFeld = HEhtZ1Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = HEhtZ1Nr & ";"
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)


            ' The start and end values of each Z entry pass through FunNumDru73 via HNumD. Both
            ' fields are written even when the Z number before them was left empty.
            HNumD = HEhtZ1Anf
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtZ1End
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HZwAlphaFeld = HEhtZ2Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = HEhtZ2Nr & ";"
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)


            HNumD = HEhtZ2Anf
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtZ2End
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HZwAlphaFeld = HEhtZ3Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = HEhtZ3Nr & ";"
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)


            HNumD = HEhtZ3Anf
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtZ3End
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HZwAlphaFeld = HEhtZ4Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = HEhtZ4Nr & ";"
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)


            HNumD = HEhtZ4Anf
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtZ4End
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HZwAlphaFeld = HEhtZ5Nr
            If FunAlphaFeldPruefen(HZwAlphaFeld) Then
                HText1 = HEhtZ5Nr & ";"
            Else
                HText1 = ";"
            End If
            FilePut(DNrWord, HText1)


            HNumD = HEhtZ5Anf
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtZ5End
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)


            ' GA1 to GA4 follow in the same numeric format, and GA5 closes the record below.
            HNumD = HEhtGA1
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtGA2
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtGA3
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

            HNumD = HEhtGA4
            HText1 = FunNumDru73(HNumD) & ";"
            FilePut(DNrWord, HText1)

250:        HNumD = HEhtGA5
            ' The last field takes vbCrLf instead of a semicolon, which ends the record line;
            ' without it the next call would continue the same row.
            HText1 = FunNumDru73(HNumD) & vbCrLf

300:        FilePut(DNrWord, HText1)


        Catch ex As Exception
            ' Err.Erl returns the most recent numeric label reached, e.g. 130 for a failure after
            ' that label but before 250, or 0 if no label was passed. The message is shown, every
            ' file opened with FileOpen is closed, and End stops the whole program.
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".SubWordUebergabeSchreiben !" & vbCrLf &
                "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub

    '---------------------------------------------------------------------------
    'Sub Word Hyperlink Übergabeart- Datei, im Buch Gruppen/Einzel wird aufgerufen
    '`(Word als Serienbriefe - Datenquelle)
    '---------------------------------------------------------------------------
    Private Sub SubWordgOUebergabeStart()
500:    Try
            'Datei aufbereiten
800:        SaveFileDialog1.CheckFileExists = False
            ' Chooses the output file and writes its first line. CheckFileExists is off so a new
            ' name can be typed, but the folder must exist, and browsing starts in Haus6DatenLw.
            SaveFileDialog1.CheckPathExists = True

            SaveFileDialog1.InitialDirectory = Haus6DatenLw
            SaveFileDialog1.Filter = "WORD-Datenquelle (*.DOC)|*.doc"
            SaveFileDialog1.Title = "Datei für WORD-Datenquelle bestimmen"

            ' HOpenFileDialogOK stays False on Cancel, which tells callers that no file was opened
            ' and that DNrWord was not set here.
            HOpenFileDialogOK = False

            '------------Anfang ShowDiealog-----------------------------------------------------
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                HOpenFileDialogOK = True
                H5PWordFileAus = SaveFileDialog1.FileName
                HFileInfoDaten = New FileInfo(H5PWordFileAus)

                ' Delete the file if it exists.
                If HFileInfoDaten.Exists Then
                    ' The old file is removed because opening in Binary mode does not truncate it,
                    ' so a shorter new export would keep stale bytes from the previous one at the
                    ' end.
                    File.Delete(H5PWordFileAus)
                End If

                ' FreeFile supplies an unused file number. It is kept in DNrWord because
                ' SubWordUebergabeSchreiben later writes to the same open file.
                DNrWord = CShort(FreeFile())
                FileOpen(DNrWord, H5PWordFileAus, OpenMode.Binary)

                ' The next line writes whatever SubWordUebergabeFeldNamen left in HText1, so this
                ' call must come first.
                SubWordUebergabeFeldNamen()
                FilePut(DNrWord, HText1)

            End If
            '------------Ende ShowDiealog-----------------------------------------------------

        Catch ex As Exception
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".SubWordgOUebergabeStart !" & vbCrLf &
                 "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlermeldung()
            ' As in the record writer, a failure here closes all files and ends the program
            ' instead of returning to the form.
            FileClose()
            End
        End Try
    End Sub

    '===========================================================================
    'Menue "Start" Bearbeiten
    '===========================================================================
    Sub MnuWordgOEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuWordgOEnde.Click
        ' FileClose without arguments closes every file opened with FileOpen, including the Word
        ' data file, so the export is finished before the form closes.
        FileClose()
        Close()
    End Sub

    Sub MnuStObj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStObj.Click
        FileClose()
        Close()
        ' Every navigation handler keeps this order: close the files, close this form, then show
        ' the target form.
        H5PObj1.Show()
    End Sub

    Sub MnuStVKto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStVKto.Click
        FileClose()
        Close()
        H5PVKto1.Show()
    End Sub

    Sub MnuStEht_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStEht.Click

        ' If Haus6Start's list holds no house, the user is told how to create one and stays on
        ' this form, with the data file still open.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Aufruf" & vbCrLf &
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                   ">Häuser bearbeiten<" & vbCrLf &
                   ">Haus erfassen< " & vbCrLf &
                   "möglich !", vbCritical, HProgBez)
            Exit Sub
        End If

        FileClose()
        Close()
        H5PEht1.Show()
    End Sub
    Private Sub MnuStAnw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuStAnw.Click
        FileClose()
        Close()
        H5PAnw.Show()
    End Sub

    Sub MnuStAnz_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStAnz.Click
        ' Same no-house guard as the unit menu entry, shown before the file is closed.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Aufruf" & vbCrLf &
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                   ">Häuser bearbeiten<" & vbCrLf &
                   ">Haus erfassen< " & vbCrLf &
                   "möglich !", vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PAnzSt.Show()
    End Sub

    Sub MnuStTermigO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStTermigO.Click
        ' Same guard again; nothing is closed when the list is empty.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                   "Nur Aufruf" & vbCrLf &
                   ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                   ">Häuser bearbeiten<" & vbCrLf &
                   ">Haus erfassen< " & vbCrLf &
                   "möglich !", vbCritical, HProgBez)
            Exit Sub
        End If
        FileClose()
        Close()
        H5PTermigO.Show()
    End Sub

    Sub MnuStWordgO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuStWordgO.Click
        ' Choosing this program's own menu entry only shows a notice, and no file is closed.
        MsgBox("Sie befinden sich bereits im Programm:" & vbCrLf &
               HProgBez, vbInformation, HProgBez)
    End Sub

    '===========================================================================
    'Menue "Buchungen" Bearbeiten
    '===========================================================================
    Private Sub MnuBuch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBuch.Click
112:    Try
            ' The top-level Buchungen click only performs the no-house check; navigation happens
            ' in the submenu handlers below.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Aufruf" & vbCrLf &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                       ">Häuser bearbeiten<" & vbCrLf &
                       ">Haus erfassen< " & vbCrLf &
                       "möglich !", vbCritical, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            ' The label 112 before Try is what Err.Erl reports if this check fails.
            HSubFehlerText1 = ("Fehler in der Routine " & Me.Name & ".MnuBuch !" & vbCrLf &
                                            "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub MnuBuchSolla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBuchSolla.Click
        ' The booking submenu entries switch forms without repeating the house check, unlike the
        ' guarded Stammdaten entries.
        FileClose()
        Close()
        H5PSolla.Show()
    End Sub
    Private Sub MnuBuchSollO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MnuBuchSollO.Click
        FileClose()
        Close()
        H5PSollO.Show()
    End Sub
    Sub MnuBuchSollm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchSollm.Click
        FileClose()
        Close()
        H5PSollm.Show()
    End Sub
    Sub MnuBuchZahl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchZahl.Click
        FileClose()
        Close()
        H5PZahl.Show()
    End Sub

    Sub MnuBuchLoe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBuchLoe.Click
        FileClose()
        Close()
        H5PBuLoe.Show()
    End Sub

    '===========================================================================
    'Menue "Auswertungen" Bearbeiten
    '===========================================================================
    Sub MnuAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAus.Click
112:    Try
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Aufruf" & vbCrLf &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                       ">Häuser bearbeiten<" & vbCrLf &
                       ">Haus erfassen< " & vbCrLf &
                       "möglich !", vbCritical, HProgBez)
                Exit Sub
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this message names the menu but not the form.
            HSubFehlerText1 = ("Fehler in MnuAus" & vbCrLf &
                                            "Fehlerzeile = " & CStr(Err.Erl))
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Sub MnuAusJour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusJour.Click
        ' The evaluation entries close files and switch forms in the same order as the booking
        ' entries.
        FileClose()
        Close()
        H5PJour.Show()
    End Sub
    Sub MnuAusEinzM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinzM.Click
        FileClose()
        Close()
        H5PEinzM.Show()
    End Sub
    Sub MnuAusAusl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusAusl.Click
        FileClose()
        Close()
        H5PAusl.Show()
    End Sub
    Sub MnuAusKaut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKaut.Click
        FileClose()
        Close()
        H5PKaut.Show()
    End Sub
    Sub MnuAusObjAu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusObjAu.Click
        FileClose()
        Close()
        H5PObjAu.Show()
    End Sub
    Sub MnuAusEinUeb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusEinUeb.Click
        FileClose()
        Close()
        H5PEinUeb.Show()
    End Sub
    Sub MnuAusVorSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusVorSt.Click
        FileClose()
        Close()
        H5PVorSt.Show()
    End Sub
    Sub MnuAusMWSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMWSt.Click
        FileClose()
        Close()
        H5PMwSt.Show()
    End Sub
    Sub MnuAusKonto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusKonto.Click
        FileClose()
        Close()
        H5PKonto.Show()
    End Sub
    Sub MnuAusSaldogO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldogO.Click
        FileClose()
        Close()
        H5PSaldogO.Show()
    End Sub
    Sub MnuAusSaldoaO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusSaldoaO.Click
        FileClose()
        Close()
        H5PSaldoaO.Show()
    End Sub
    Sub MnuAusMahn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuAusMahn.Click
        ' Like the other evaluation entries, this one gives no warning when no house exists; only
        ' the parent Auswertungen click performs that check.
        FileClose()
        Close()
        H5PMahn.Show()
    End Sub

End Class
