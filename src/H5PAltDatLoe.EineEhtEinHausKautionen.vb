' Deletes old data from the housing records: one apartment unit record, all data files of one
' house, and, in a third routine, stores a payment as an old deposit in a free slot of a unit
' record. Data moves through the shared fields of H5PKonst. A record number is placed in
' HEhtSatzNr, SubEht6Open with SubEht6GetH loads the unit fields, and SubEht6Open with SubEht6PutH
' writes them back. File DNr6Eht is closed after every read or write, so each access opens the
' file again. The list view handlers mark the selected row with an arrow and load the matching
' record, so other routines find the selected unit in the shared fields. Every routine sends
' errors to SubFehlermeldung, closes all files and ends the program.
Imports System.IO

Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

    '***********************************

    '***********************************

    Private Sub SubAltDatLoeEineEht()
        ' These locals keep the unit numbers and names from the loaded record. After the record is
        ' overwritten during deletion, the shared fields no longer hold them, but the success
        ' message still needs them.
        Dim EhtNr1 As Short
        Dim EhtNr2 As Short
        Dim EhtName1 As String
        Dim EhtName2 As String
10:
        Try
            ' An empty list exits without a message. A missing selection shows an error and
            ' unchecks the radio button, so the user has to choose the delete action again.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            ListViewAnzeige.Items.Clear()
            If ListViewEhtNr.SelectedItems.Count = 0 Then
                MsgBox("Keine Wohnung markiert !" & vbCrLf &
                       "Eine Wohnung zum Löschen anklicken!", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                RadioEineEhtLoe.Checked = False
                Exit Sub
            End If
            EhtNr1 = 0
            EhtNr2 = 0
            EhtName1 = Nothing
            EhtName2 = Nothing
20:
            ' The body ends by rebuilding the list and selecting row 0, so in practice one unit is
            ' handled per call.
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
                ' The last column of each row holds the record number of the unit in the unit
                ' file. If that text is not numeric, the routine stops before any file is opened.
                H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(H5PKonst.HText1) = False Then
                    MsgBox("interner Fehler in Routine " & Me.Name & ".SubEht1EhtLoe für HEhtSatzNr !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                ' Only record numbers from 1 to 32000 are accepted. For example, 0 or 40000 gives
                ' the "not found" message and nothing is read.
                If H5PKonst.HEhtSatzNr < 1 Or H5PKonst.HEhtSatzNr > 32000 Then
                    MsgBox("Wohnungs-Stammsatz nicht gefunden !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' This loads the unit record at HEhtSatzNr into the shared HEht fields. The
                ' confirmation text below is built from those fields.
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6GetH()
                '******************************************
                FileClose(H5PKonst.DNr6Eht)
                '*****************************************
                EhtNr1 = H5PKonst.HEhtNr1
                EhtNr2 = H5PKonst.HEhtNr2
                EhtName1 = Trim(H5PKonst.HEhtName1)
                EhtName2 = Trim(H5PKonst.HEhtName2)
                H5PKonst.HText1 = "Soll diese Wohnung gelöscht werden ?" & vbCrLf & H5PKonst.HEhtNr1 & "/" & H5PKonst.HEhtNr2 & Space(1) &
                                   Trim(H5PKonst.HEhtName1) & Space(1) & Trim(H5PKonst.HEhtName2)
                ' Only No is handled, by unchecking the radio button and leaving. Yes falls
                ' through to the booking check.
                Select Case MsgBox(H5PKonst.HText1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, H5PKonst.HProgBez)
                    Case MsgBoxResult.No
                        RadioEineEhtLoe.Checked = False
                        Exit Sub
                End Select
                Cursor = Cursors.WaitCursor
                ' The check below reads the counters ZZahl62, ZSoll63 and ZSoll64. The wait cursor
                ' is shown only while this counting runs.
                SubEhtLoeZalZaehlen()
                Cursor = Cursors.Default
                ' A unit with any bookings left is never deleted. For example, 3 payments, 0
                ' charges and 2 deposit charges give a sum of 5, and the message lists only the
                ' two nonzero lines. Str puts a leading space before a positive number.
                If H5PKonst.ZZahl62 + H5PKonst.ZSoll63 + H5PKonst.ZSoll64 > 0 Then
                    H5PKonst.HText2 = "keine Löschung der Wohnung möglich," & vbCrLf & "da noch folgende Buchungen vorhanden sind: "
                    If H5PKonst.ZZahl62 > 0 Then H5PKonst.HText2 = H5PKonst.HText2 & vbCrLf & Str(H5PKonst.ZZahl62) & " Zahlungen"
                    If H5PKonst.ZSoll63 > 0 Then H5PKonst.HText2 = H5PKonst.HText2 & vbCrLf & Str(H5PKonst.ZSoll63) & " Sollstellungen"
                    If H5PKonst.ZSoll64 > 0 Then H5PKonst.HText2 = H5PKonst.HText2 & vbCrLf & Str(H5PKonst.ZSoll64) & " Sollstellungen Kaution"
                    ' The expression 0 & 64 joins to the string "064", which converts to 64, the
                    ' information style. The same form appears again after a deletion.
                    MsgBox(H5PKonst.HText2, 0 & 64, H5PKonst.HProgBez)
                    RadioEineEhtLoe.Checked = False
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                '******************************************
                H5PALLG2.SubEht6Form()
                ' The record is not removed from the file. The fields prepared by SubEht6Form are
                ' written over the same record number HEhtSatzNr.
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6PutH()
                '*****************************************
                FileClose(H5PKonst.DNr6Eht)
                '*****************************************
                HWohGeloescht = HWohGeloescht + 1
                ' The local copies are used here because the shared name and number fields were
                ' replaced before the write.
                H5PKonst.HText1 = "Die Wohnung wurde gelöscht !" & vbCrLf & EhtNr1 & "/" & EhtNr2 & Space(1) & EhtName1 & Space(1) & EhtName2
                MsgBox(H5PKonst.HText1, 0 & 64, H5PKonst.HProgBez)
                Cursor = Cursors.Default
                '*****************************************
                For H5PKonst.Z1 = 0 To ListViewEhtNr.Items.Count - 1
                    If ListViewEhtNr.Items(H5PKonst.Z1).Selected = True Then
                        ListViewEhtNr.Items(H5PKonst.Z1).Remove()
                        Exit For
                    End If
                Next
                ' HWohGeloescht was just incremented, so this branch runs after every deletion. It
                ' rebuilds the unit file and refills the list, which makes the rows match the file
                ' again.
                If HWohGeloescht > 0 Then
                    H5PALLG2.SubEhtNeueH6DEHTDatei()
                    SubListViewEhtNrFuellen()
                End If
                RadioEineEhtLoe.Checked = False
                ' If no rows remain, the routine reports it and stops. Otherwise row 0 is
                ' selected, which raises ListViewEhtNr_SelectedIndexChanged and loads that unit
                ' into the shared fields.
                If ListViewEhtNr.Items.Count = 0 Then
                    MsgBox("keine Wohnungseinheit gespeichert !" & vbCrLf, MsgBoxStyle.Information, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ListViewEhtNr.Items(0).Selected = True
            Next
        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed, such as 10 or 20. This narrows
            ' down where the error happened. FileClose without arguments closes all open files
            ' before End stops the program.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubAltDatLoeEineEht() !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '**********************************

    Private Sub SubAltDatLoeEinHaus()
        ' HObjNr carries the house number into FunDatei6Name, which returns the base file name for
        ' that house.
        Dim HObjNr As Short
        Dim HDatei As String
        Try
            ListViewAnzeige.Items.Clear()
80:
            ' With no houses stored, the message points the user to the menu path for entering a
            ' house, and nothing is deleted.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf &
                       "Nur Aufruf" & vbCrLf &
                       ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                       ">Häuser bearbeiten<" & vbCrLf &
                       ">Haus erfassen< " & vbCrLf &
                       "möglich !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
100:
            If ListViewObjNr.SelectedItems.Count = 0 Then
                MsgBox("Kein Haus markiert !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                Exit Sub
            End If
            For Each LVItemObjNr In ListViewObjNr.SelectedItems
                ' Column 1 holds the house number. CShort raises an error on non-numeric text, and
                ' that error goes to the Catch block.
                H5PKonst.H6ObjNr = CShort(LVItemObjNr.SubItems(1).Text)
                ' Valid house numbers are 1 to 999. Any other value stops the routine before any
                ' file is deleted.
                If H5PKonst.H6ObjNr < 1 Or H5PKonst.H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' Only No cancels. Yes goes straight on to deleting the files, and the message
                ' names the backup menu entries as the way to restore them.
                Select Case MsgBox("Alle Stammdaten und Buchungen des Hauses können gelöscht werden!" & vbCrLf &
                        "Eine Wiederherstellung der Daten ist mit dem Programm >" & MnuSich.Text & "/" & MnuSichSich2.Text & "< möglich." & vbCrLf & vbCrLf &
                         "Haus Nr. " & H5PKonst.H6ObjNr & Space(1) & Trim(H5PKonst.HObjStr) & " löschen ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, H5PKonst.HProgBez)
                    Case MsgBoxResult.No
                        Exit Sub
                End Select
                ' The house number and the file base name are left in HDatei1 and HDatei36 as well
                ' as in the locals, so other code that reads these shared fields sees the deleted
                ' house.
                H5PKonst.HDatei1 = H5PKonst.H6ObjNr
                HObjNr = H5PKonst.HDatei1
                HDatei = H5PALLG2.FunDatei6Name(HObjNr)
                H5PKonst.HDatei1 = HObjNr
                H5PKonst.HDatei36 = HDatei
                '********************************************
                File.Delete(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "OBT")
150:
                '********************************************
                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "EHT")
                ' Each of the EHT, KTO and ZAL files is deleted only if it exists. The OBT file
                ' above is deleted without that check.
                If HFileInfoDaten.Exists = True Then File.Delete(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "EHT")
                '********************************************
                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "KTO")
                If HFileInfoDaten.Exists = True Then File.Delete(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "KTO")
                '********************************************
                HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL")
                If HFileInfoDaten.Exists = True Then File.Delete(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL")
                '********************************************
            Next
300:
            ' Only the first selected house row is removed. The bank and unit lists are cleared
            ' because they showed data of the deleted house.
            For H5PKonst.Z1 = 0 To ListViewObjNr.Items.Count - 1
                If ListViewObjNr.Items(H5PKonst.Z1).Selected = True Then
                    ListViewObjNr.Items(H5PKonst.Z1).Remove()
                    ListViewBanken.Items.Clear()
                    ListViewEhtNr.Items.Clear()
                    Exit For
                End If
            Next
380:
            ' H6ObjNr still holds the number of the last house handled in the loop above.
            MsgBox("Haus Nr. " & H5PKonst.H6ObjNr & " ist gelöscht !", MsgBoxStyle.Information, H5PKonst.HProgBez)
420:
            ' When the last house is gone, the routine stops. Otherwise the first remaining house
            ' is selected.
            If ListViewObjNr.Items.Count = 0 Then
                MsgBox("kein Haus mehr gespeichert," & vbCrLf &
                       "keine weitere Verarbeitung möglich.", MsgBoxStyle.Information, H5PKonst.HProgBez)
                Exit Sub
            End If
            ListViewObjNr.Items(0).Selected = True
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubDatAltLoeEinHaus !" & vbCrLf &
                                "Fehlerzeile = " & Err.Erl
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '**********************************

    Private Sub SubAltDatLoeKautionen()
        Try
            ' The caller must set HZalEhtNr1, HZalEhtNr2, HZalDat, HZalKaut and HZalBk beforehand.
            ' FunAnzEhtNr12 builds the combined unit number, which is compared as text with column
            ' 1 of each row, so both must be formatted the same way.
            H5PKonst.HFunAnz1 = H5PKonst.HZalEhtNr1
            H5PKonst.HFunAnz2 = H5PKonst.HZalEhtNr2
            H5PKonst.HZwZalEhtNr12SortAuf = H5PALLG2.FunAnzEhtNr12(H5PKonst.HFunAnz1, H5PKonst.HFunAnz2)
120:
            ' Rows whose column 1 does not match are skipped. Every matching row gets its record
            ' updated, not only the first one.
            For H5PKonst.ZEht1 = 0 To ListViewEhtNr.Items.Count - 1
170:
                LVItemEhtNr = ListViewEhtNr.Items(H5PKonst.ZEht1)
                HZwLVItemEhtNr12 = LVItemEhtNr.SubItems(1).Text
                If H5PKonst.HZwZalEhtNr12SortAuf <> HZwLVItemEhtNr12 Then Continue For
                H5PKonst.HText3 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(H5PKonst.HText3) = False Then
                    MsgBox("interner Fehler In SubAltDatLoeKautionen, EhtSatzNr ist falsch ", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
                ' The last column gives the record number. The record is read, and the file is
                ' closed before the fields are checked.
                H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText3)
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6GetH()
                '********************************
                FileClose(H5PKonst.DNr6Eht)
                '********************************
                If H5PKonst.HEhtSKZ <> "EHT61" Then
                    MsgBox("interner Fehler In SubAltDatLoeLoeKautionen, EHTSKZ ist falsch ", MsgBoxStyle.Critical, H5PKonst.HProgBez)
                    Exit Sub
                End If
200:
                ' The checks run from slot 1 to 10 and each free slot overwrites the last, so the
                ' highest-numbered slot with flag "0" wins. If slots 3 and 7 are free, slot 7 is
                ' used. If no flag is "0", HKautAltNr stays 0, no case matches, and the record is
                ' written back unchanged.
                Dim HKautAltNr As Short = 0
                If H5PKonst.HEhtKautAlt01KZ = "0" Then HKautAltNr = 1
                If H5PKonst.HEhtKautAlt02KZ = "0" Then HKautAltNr = 2
                If H5PKonst.HEhtKautAlt03KZ = "0" Then HKautAltNr = 3
                If H5PKonst.HEhtKautAlt04KZ = "0" Then HKautAltNr = 4
                If H5PKonst.HEhtKautAlt05KZ = "0" Then HKautAltNr = 5
                If H5PKonst.HEhtKautAlt06KZ = "0" Then HKautAltNr = 6
                If H5PKonst.HEhtKautAlt07KZ = "0" Then HKautAltNr = 7
                If H5PKonst.HEhtKautAlt08KZ = "0" Then HKautAltNr = 8
                If H5PKonst.HEhtKautAlt09KZ = "0" Then HKautAltNr = 9
                If H5PKonst.HEhtKautAlt10KZ = "0" Then HKautAltNr = 10
                ' The chosen slot gets flag "1" and takes the payment date, the deposit amount and
                ' the bank number. A flag of "1" keeps that slot from being chosen on a later
                ' call.
                Select Case HKautAltNr
                    Case 1
                        H5PKonst.HEhtKautAlt01KZ = "1"
                        H5PKonst.HEhtKautAlt01Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt01Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt01Bank = H5PKonst.HZalBk
                    Case 2
                        H5PKonst.HEhtKautAlt02KZ = "1"
                        H5PKonst.HEhtKautAlt02Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt02Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt02Bank = H5PKonst.HZalBk
                    Case 3
                        H5PKonst.HEhtKautAlt03KZ = "1"
                        H5PKonst.HEhtKautAlt03Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt03Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt03Bank = H5PKonst.HZalBk
                    Case 4
                        H5PKonst.HEhtKautAlt04KZ = "1"
                        H5PKonst.HEhtKautAlt04Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt04Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt04Bank = H5PKonst.HZalBk
                    Case 5
                        H5PKonst.HEhtKautAlt05KZ = "1"
                        H5PKonst.HEhtKautAlt05Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt05Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt05Bank = H5PKonst.HZalBk
                    Case 6
                        H5PKonst.HEhtKautAlt06KZ = "1"
                        H5PKonst.HEhtKautAlt06Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt06Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt06Bank = H5PKonst.HZalBk
                    Case 7
                        H5PKonst.HEhtKautAlt07KZ = "1"
                        H5PKonst.HEhtKautAlt07Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt07Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt07Bank = H5PKonst.HZalBk
                    Case 8
                        H5PKonst.HEhtKautAlt08KZ = "1"
                        H5PKonst.HEhtKautAlt08Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt08Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt08Bank = H5PKonst.HZalBk
                    Case 9
                        H5PKonst.HEhtKautAlt09KZ = "1"
                        H5PKonst.HEhtKautAlt09Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt09Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt09Bank = H5PKonst.HZalBk
                    Case 10
                        H5PKonst.HEhtKautAlt10KZ = "1"
                        H5PKonst.HEhtKautAlt10Dat = H5PKonst.HZalDat
                        H5PKonst.HEhtKautAlt10Betr = H5PKonst.HZalKaut
                        H5PKonst.HEhtKautAlt10Bank = H5PKonst.HZalBk
                End Select
                ' The updated fields are written back to the same record number HEhtSatzNr they
                ' were read from.
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6PutH()
                '********************************
                FileClose(H5PKonst.DNr6Eht)
                '********************************
            Next H5PKonst.ZEht1
            ' The cursor is reset to the default only when all rows have been handled without
            ' error.
            Cursor = Cursors.Default
        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".SubAltDatLoeKautionen !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    '********************************

    Private Sub ListViewBanken_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewBanken.SelectedIndexChanged
        '********************************
        Try
            ' Changing the selection also raises this event while no row is selected. These two
            ' checks leave early in that state.
            If ListViewBanken.Items.Count = 0 Then Exit Sub
15:
            If ListViewBanken.SelectedItems.Count = 0 Then Exit Sub
            ' Column 0 works as a marker. Only selected rows show the arrow, and all other rows
            ' are cleared.
            For Each LVItemBanken In ListViewBanken.Items
                If LVItemBanken.Selected = False Then
                    LVItemBanken.SubItems(0).Text = Nothing
                Else
                    LVItemBanken.SubItems(0).Text = "►"
                End If
            Next
450:
            For Each LVItemBanken In ListViewBanken.SelectedItems
                ' Column 2 holds the IBAN. If it fails FunAlphaFeldPruefen, the user only gets a
                ' warning and processing goes on.
                H5PKonst.HZwAlphaFeld = LVItemBanken.SubItems(2).Text
                If H5PALLG2.FunAlphaFeldPruefen(H5PKonst.HZwAlphaFeld) = False Then
                    MsgBox("Die IBAN-Nr. für die markierte Bank fehlt !", MsgBoxStyle.Question, H5PKonst.HProgBez)
                End If
                ' Column 1 must be a numeric bank number. It is stored in HBK for building the
                ' display.
                H5PKonst.HText1 = LVItemBanken.SubItems(1).Text
                If IsNumeric(H5PKonst.HText1) = False Then
                    MsgBox(" Bank-Nr. falsch ! " & vbCrLf &
                           "Keine Anzeige für diese Bank möglich !", MsgBoxStyle.Question, H5PKonst.HProgBez)
                    Exit Sub
                End If
                H5PKonst.HBK = CShort(H5PKonst.HText1)
                ' If RadioAlteZahl is not yet checked, it is checked and the handler returns
                ' without building the display. The display is built here only when that option is
                ' already active.
                If RadioAlteZahl.Checked = False Then
                    RadioAlteZahl.Checked = True
                    Exit Sub
                End If
                Call SubListViewAnzeigeAufbauStart()
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".ListViewBanken.SelectedIndex !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub 'ListViewBanken_SelectedIndexChanged
    '**********************************

    Private Sub ListViewEhtNr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewEhtNr.SelectedIndexChanged
        Try
10:
            ' With no rows or no selection, nothing is loaded, and the shared unit fields keep
            ' their previous values.
            If ListViewEhtNr.Items.Count = 0 Then Exit Sub
            If ListViewEhtNr.SelectedItems.Count = 0 Then Exit Sub
            ' Column 0 of the selected row gets an arrow and the other rows are cleared, the same
            ' way as in the bank list.
            For Each LVItemEhtNr In ListViewEhtNr.Items
                If LVItemEhtNr.Selected = False Then
                    LVItemEhtNr.SubItems(0).Text = Nothing
                Else
                    LVItemEhtNr.SubItems(0).Text = "►"
                End If
            Next LVItemEhtNr
120:
            For Each LVItemEhtNr In ListViewEhtNr.SelectedItems
130:
                ' The last column gives the record number. Text that is not numeric shows an error
                ' and nothing is loaded.
                H5PKonst.HText1 = LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text
                If IsNumeric(H5PKonst.HText1) = False Then
                    MsgBox("interner Fehler In der Routine ListViewEhtNr.SelectedIndex ")
                    Exit Sub
                End If
140:
                ' The selected unit record is loaded into the shared HEht fields, so code running
                ' after a selection change sees that unit.
                H5PKonst.HEhtSatzNr = CInt(H5PKonst.HText1)
                H5PALLG2.SubEht6Open()
                H5PALLG2.SubEht6GetH()
                '*****************************************
                FileClose(H5PKonst.DNr6Eht)
                '*****************************************
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".ListViewEhtNr.Selected !" & vbCrLf &
                              "Fehlerzeile = " & Err.Erl
            Call H5PALLG2.SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub 'ListViewEhtNr_SelectedIndexChanged
    '**********************************

    Private Sub DTPAlteZahl_TextChanged(sender As Object, e As EventArgs) Handles DTPAlteZahl.TextChanged
        ' A new date makes the displayed old payments and their count out of date. Both are
        ' cleared until the display is built again.
        ListViewAnzeige.Items.Clear()
        LblAnzahl.Text = Nothing
    End Sub
    '**********************************

    Private Sub DTPAlteSoll_TextChanged(sender As Object, e As EventArgs) Handles DTPAlteSoll.TextChanged
        ' Same as for the payment date: a changed date for old charges clears the display and the
        ' count.
        ListViewAnzeige.Items.Clear()
        LblAnzahl.Text = Nothing
    End Sub
    '********************************

    Private Sub LblListViewAnzeigeHilfe_Click(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.Click
        ' The popup text is built in the shared field Hilfe. It is shown at 500 and 20 pixels from
        ' the top left of the display list, converted to screen coordinates.
        H5PKonst.Hilfe = "Alle alten Buchungen werden angezeigt und gelöscht."
        H5PKonst.Hilfe &= vbCrLf & "Eine Markierung entfällt!"
        H5PKonst.Hilfe &= vbCrLf & "Die Liste kann nach allen Spalten sortiert werden."
        Help.ShowPopup(Me, H5PKonst.Hilfe, ListViewAnzeige.PointToScreen(New Point(500, 20)))
    End Sub
    '********************************

    Private Sub LblAlteSollHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblAlteSollHilfe.MouseEnter
        ' The hover colour is taken from a label on Haus6Start, so all help labels share one
        ' highlight colour.
        LblAlteSollHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '**********************************

    Private Sub LblListViewAnzeigeHilfe_MouseEnter(sender As Object, e As EventArgs) Handles LblListViewAnzeigeHilfe.MouseEnter
        ' Uses the same highlight colour as the other help label when the mouse enters.
        LblListViewAnzeigeHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    '********************************

    Private Sub LblAlteSollHilfe_MouseLeave(sender As Object, e As EventArgs) Handles LblAlteSollHilfe.MouseLeave
        ' Restores the normal colour from Haus6Start when the mouse leaves.
        LblAlteSollHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    '********************************
End Class
