' Lays out and fills the fourth tab of the H5PEht1 form, where the share of one apartment in up to
' seven additional allocation keys sits next to the house total of each key, and also applies the
' common fonts and counts matching records in a ZAL file. SubEht1Tab4Aufbau positions a header row
' and seven rows of controls, and SubEht1Tab4Fuellen writes values into them. Those values must
' already be in the H5PKonst fields before filling. All routines share state only through H5PKonst
' fields and labels on Haus6Start. Any exception builds an error text, closes all open files and
' ends the program.
Imports System.IO

Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    '====================================================================================================================
    '   Deklaration der Objektvariablen
    '

    '====================================================================================================================
    '   ENDE   Deklaration der Objektvariablen
    '

    '====================================================================================================================================================================================================
    '====================================================================================================================================================================================================
    '
    '   Anfang der Subs in alphabetischer Folge
    '
    '====================================================================================================================

    '====================================================================================================================================================================================================
    Public Sub SubBsFelderAkt()
        '   Aktualisiert die Bedienerführungs-Felder - Fonts
45:
        ' Fonts are read from two labels on Haus6Start: the menu font goes to both menu strips and
        ' the field font to everything else. Setting a TabPage font also passes it, as an ambient
        ' property, to child controls that have no font of their own. That is why only some
        ' controls inside the pages are listed here. A control that sets its own font and is
        ' missing from this list keeps its designer font.
        Try
            '   entspricht dem Sub in H5PBsFelderAkt
            '   bei Änderungen auch dort vornehmen !
            '   hier sind nur die vorkommenden Felder aufgeführt !
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            LblEht1Tab0Ueb1.Font = Haus6Start.LblBsFontFelder.Font
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEhtNr.Font = Haus6Start.LblBsFontFelder.Font
            TabControl.Font = Haus6Start.LblBsFontFelder.Font
            TabPage0.Font = Haus6Start.LblBsFontFelder.Font
            TabPage1.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete1Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete1Bis.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete2Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete2Bis.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete3Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete3Bis.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete4Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete4Bis.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete5Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPEht1Tab1MMiete5Bis.Font = Haus6Start.LblBsFontFelder.Font
            TabPage2.Font = Haus6Start.LblBsFontFelder.Font
            TabPage3.Font = Haus6Start.LblBsFontFelder.Font
            LblEht1Tab3Pers2bAnz.Font = Haus6Start.LblBsFontFelder.Font
            TabPage4.Font = Haus6Start.LblBsFontFelder.Font
            ButtonEht1Sp.Font = Haus6Start.LblBsFontFelder.Font
            LblEht1SpEnde.Font = Haus6Start.LblBsFontFelder.Font
            ButtonEht1Abbruch.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            ' The error path is the same in every routine of this file. It composes a text with
            ' the form name, the routine name and Err.Erl, and passes it to SubFehlermeldung
            ' through HSubFehlerText1. FileClose without arguments then closes every file opened
            ' with FileOpen, and End terminates the application, so no error here can be recovered
            ' by the caller.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub  '    Public Sub SubBsFelderAkt()

    '====================================================================================================================
    '   ANFANG     SUBs aus H5PEht1Eht      
    '
    '====================================================================================================================

    Private Sub SubEht1ZalZaehlen()
10:
        ' Counts the ZAL records of the current apartment, split by three record codes, into
        ' ZZahl62, ZSoll63 and ZSoll64. The apartment is identified by HEhtNr1 and HEhtNr2, so
        ' those must be set before the call.
        Try
            '   Zusätzlich ausgewählte Schlüssel und Zusatz-Summen
            '   Eh = aus Datei ZAL lesen und pro Satz nach EhtNr prüfen
            '   Sollstell = aus Datei ZAL lesen und pro Satz nach EhtNr prüfen
            H5PKonst.ZZahl62 = 0
            H5PKonst.ZSoll63 = 0
            H5PKonst.ZSoll64 = 0
            ' The path is the data drive prefix, followed by HDatei36, followed by the literal
            ' suffix ZAL.
            HFileInfoDaten = New FileInfo(H5PKonst.Haus6DatenLw & H5PKonst.HDatei36 & "ZAL")
            If HFileInfoDaten.Exists Then
                ' The record count is the file length divided by the fixed record length. For
                ' example, a 1200-byte file with a record length of 120 gives 10 records. A length
                ' that is not a whole multiple is rounded by CInt to the nearest integer, with
                ' ties going to the even number. An empty file gives 0, and then the loop body
                ' never runs.
                H5PKonst.IndZalEnd = CInt(HFileInfoDaten.Length / H5PKonst.HZal6SatzLen)
                ' The loop variable is the shared field IndZalAnf, and it runs from 1, so record
                ' numbers are one-based. Other code that reads IndZalAnf afterwards sees the last
                ' index plus one.
                For H5PKonst.IndZalAnf = 1 To H5PKonst.IndZalEnd
                    ' The file is opened, read and closed again for every single record. The loop
                    ' index is copied into HZalSatzNr ahead of SubZal6GetH, and the comparison
                    ' below then tests the HZal fields against the current apartment.
                    SubZal6Open()
                    H5PKonst.HZalSatzNr = H5PKonst.IndZalAnf
                    SubZal6GetH()
                    ' Closing DNr6Zal inside the loop means no handle stays open between
                    ' iterations or after the loop ends. The catch block's FileClose covers a
                    ' failure in the middle of the loop.
                    FileClose(H5PKonst.DNr6Zal)
                    ' Both parts of the apartment number must match. Records of other apartments
                    ' are skipped whatever their code is.
                    If H5PKonst.HEhtNr1 = H5PKonst.HZalEhtNr1 And H5PKonst.HEhtNr2 = H5PKonst.HZalEhtNr2 Then
                        ' Each matching record adds to at most one counter, chosen by its exact
                        ' code; other codes are ignored. For example, matching records coded
                        ' ZAL62, ZAL62 and ZAL64 give ZZahl62 = 2, ZSoll63 = 0 and ZSoll64 = 1.
                        If H5PKonst.HZalSKZ = "ZAL62" Then
                            H5PKonst.ZZahl62 += 1
                        End If
                        If H5PKonst.HZalSKZ = "ZAL63" Then
                            H5PKonst.ZSoll63 += 1
                        End If
                        If H5PKonst.HZalSKZ = "ZAL64" Then
                            H5PKonst.ZSoll64 += 1
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1ZalZaehlen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub  ' Private Sub SubEht1ZalZaehlen()

    '==============================================================================================

    Public Sub SubEht1Tab4Aufbau()
10:
        ' Builds the tab layout from top to bottom. First comes a banner, then a header row of
        ' three columns (description, apartment share, house total), then seven data rows aligned
        ' to those columns. Every position is derived from controls placed earlier, so the order
        ' of these blocks matters.
        Try
            LblEht1Tab4Ueb1.Left = 0
            LblEht1Tab4Ueb1.Top = 0
            LblEht1Tab4Ueb1.Height = H5PKonst.HH24
            ' The banner width is taken from TabPage0 minus HW3, not from the page this banner
            ' sits on.
            LblEht1Tab4Ueb1.Width = TabPage0.Width - H5PKonst.HW3
            ' Both colours come from the BackColor of two Haus6Start labels, so the header text
            ' colour is one label's background colour.
            LblEht1Tab4Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab4Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab4Ueb1.Text = "Die Haus-Summen der Zusatzschlüssel werden hier auf die Wohnungen aufgeteilt, sofern diese Schlüssel genutzt werden."
            '
            LblEht1Tab4Ueb2ObjBez.Left = 0
            ' The header row starts below the banner with an HH3 gap, that is at Top = 0 + HH24 +
            ' HH3.
            LblEht1Tab4Ueb2ObjBez.Top = LblEht1Tab4Ueb1.Top + LblEht1Tab4Ueb1.Height + H5PKonst.HH3
            LblEht1Tab4Ueb2ObjBez.Height = H5PKonst.HH24
            LblEht1Tab4Ueb2ObjBez.Width = H5PKonst.HW176
            LblEht1Tab4Ueb2ObjBez.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab4Ueb2ObjBez.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab4Ueb2ObjBez.Text = "Bezeichnung"
            '
            LblEht1Tab4Ueb2ObjBezHilfe.Left = LblEht1Tab4Ueb2ObjBez.Left + LblEht1Tab4Ueb2ObjBez.Width - H5PKonst.HW18
            LblEht1Tab4Ueb2ObjBezHilfe.Top = LblEht1Tab4Ueb2ObjBez.Top
            LblEht1Tab4Ueb2ObjBezHilfe.Height = H5PKonst.HH24
            LblEht1Tab4Ueb2ObjBezHilfe.Width = H5PKonst.HW18
            '
            LblEht1Tab4Ueb2Eht.Left = LblEht1Tab4Ueb2ObjBez.Left + LblEht1Tab4Ueb2ObjBez.Width
            LblEht1Tab4Ueb2Eht.Top = LblEht1Tab4Ueb2ObjBez.Top
            LblEht1Tab4Ueb2Eht.Height = H5PKonst.HH24
            LblEht1Tab4Ueb2Eht.Width = H5PKonst.HW176
            LblEht1Tab4Ueb2Eht.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab4Ueb2Eht.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab4Ueb2Eht.Text = "Anteil der Wohnung"
            '
            LblEht1Tab4Ueb2EhtHilfe.Left = LblEht1Tab4Ueb2Eht.Left + LblEht1Tab4Ueb2Eht.Width - H5PKonst.HW18
            LblEht1Tab4Ueb2EhtHilfe.Top = LblEht1Tab4Ueb2Eht.Top
            LblEht1Tab4Ueb2EhtHilfe.Height = H5PKonst.HH24
            LblEht1Tab4Ueb2EhtHilfe.Width = H5PKonst.HW18
            '
            LblEht1Tab4Ueb2ObjSu.Left = LblEht1Tab4Ueb2Eht.Left + LblEht1Tab4Ueb2Eht.Width
            LblEht1Tab4Ueb2ObjSu.Top = LblEht1Tab4Ueb2Eht.Top
            ' The third header copies its height from the second header rather than using HH24
            ' directly.
            LblEht1Tab4Ueb2ObjSu.Height = LblEht1Tab4Ueb2Eht.Height
            LblEht1Tab4Ueb2ObjSu.Width = H5PKonst.HW126
            LblEht1Tab4Ueb2ObjSu.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblEht1Tab4Ueb2ObjSu.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblEht1Tab4Ueb2ObjSu.Text = "Haus-Summe"
            '
            LblEht1Tab4Ueb2ObjSuHilfe.Left = LblEht1Tab4Ueb2ObjSu.Left + LblEht1Tab4Ueb2ObjSu.Width - H5PKonst.HW18
            LblEht1Tab4Ueb2ObjSuHilfe.Top = LblEht1Tab4Ueb2ObjSu.Top
            LblEht1Tab4Ueb2ObjSuHilfe.Height = H5PKonst.HH24
            LblEht1Tab4Ueb2ObjSuHilfe.Width = H5PKonst.HW18
            '
            LblEht1Tab4Zus1.Left = LblEht1Tab4Ueb2ObjBez.Left
            ' The first data row sits directly under the header with no gap. Its caption label,
            ' text box and total label share one Top.
            LblEht1Tab4Zus1.Top = LblEht1Tab4Ueb2Eht.Top + LblEht1Tab4Ueb2Eht.Height
            LblEht1Tab4Zus1.Height = H5PKonst.HH24
            LblEht1Tab4Zus1.Width = LblEht1Tab4Ueb2ObjBez.Width
            LblEht1Tab4Zus1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            ' The row caption is the trimmed key description from HObjKBezZus1, so a blank
            ' description leaves the row without a caption.
            LblEht1Tab4Zus1.Text = Trim(H5PKonst.HObjKBezZus1)
            '
            TxtEht1Tab4Zus1.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus1.Top = LblEht1Tab4Zus1.Top
            TxtEht1Tab4Zus1.Height = H5PKonst.HH24
            TxtEht1Tab4Zus1.Width = LblEht1Tab4Ueb2Eht.Width
            '
            LblEht1Tab4ObjSuZus1.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus1.Top = LblEht1Tab4Zus1.Top
            LblEht1Tab4ObjSuZus1.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus1.Width = LblEht1Tab4Ueb2ObjSu.Width
            LblEht1Tab4ObjSuZus1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
            LblEht1Tab4Zus2.Left = LblEht1Tab4Ueb2ObjBez.Left
            ' Every following row starts at the previous row's Top plus its Height. Row n
            ' therefore starts at header Top + HH24 + (n − 1) × HH24.
            LblEht1Tab4Zus2.Top = LblEht1Tab4Zus1.Top + LblEht1Tab4Zus1.Height
            LblEht1Tab4Zus2.Height = H5PKonst.HH24
            ' Rows 2 to 7 use HW176 and HW126 directly instead of copying the header widths, the
            ' way row 1 does. If a header width changes, these values must be changed with it to
            ' keep the columns aligned.
            LblEht1Tab4Zus2.Width = H5PKonst.HW176
            LblEht1Tab4Zus2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab4Zus2.Text = Trim(H5PKonst.HObjKBezZus2)
            '
            TxtEht1Tab4Zus2.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus2.Top = LblEht1Tab4Zus2.Top
            TxtEht1Tab4Zus2.Height = H5PKonst.HH24
            ' All text box widths after the first copy TxtEht1Tab4Zus1, which in turn copies the
            ' second header's width.
            TxtEht1Tab4Zus2.Width = TxtEht1Tab4Zus1.Width
            '
            LblEht1Tab4ObjSuZus2.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus2.Top = LblEht1Tab4Zus2.Top
            LblEht1Tab4ObjSuZus2.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus2.Width = H5PKonst.HW126
            LblEht1Tab4ObjSuZus2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
            LblEht1Tab4Zus3.Left = LblEht1Tab4Ueb2ObjBez.Left
            LblEht1Tab4Zus3.Top = LblEht1Tab4Zus2.Top + LblEht1Tab4Zus2.Height
            LblEht1Tab4Zus3.Height = H5PKonst.HH24
            LblEht1Tab4Zus3.Width = H5PKonst.HW176
            LblEht1Tab4Zus3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab4Zus3.Text = Trim(H5PKonst.HObjKBezZus3)
            '
            TxtEht1Tab4Zus3.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus3.Top = LblEht1Tab4Zus3.Top
            TxtEht1Tab4Zus3.Height = H5PKonst.HH24
            TxtEht1Tab4Zus3.Width = TxtEht1Tab4Zus1.Width
            '
            LblEht1Tab4ObjSuZus3.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus3.Top = LblEht1Tab4Zus3.Top
            LblEht1Tab4ObjSuZus3.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus3.Width = H5PKonst.HW126
            LblEht1Tab4ObjSuZus3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
            LblEht1Tab4Zus4.Left = LblEht1Tab4Ueb2ObjBez.Left
            LblEht1Tab4Zus4.Top = LblEht1Tab4Zus3.Top + LblEht1Tab4Zus3.Height
            LblEht1Tab4Zus4.Height = H5PKonst.HH24
            LblEht1Tab4Zus4.Width = H5PKonst.HW176
            LblEht1Tab4Zus4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab4Zus4.Text = Trim(H5PKonst.HObjKBezZus4)
            '
            TxtEht1Tab4Zus4.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus4.Top = LblEht1Tab4Zus4.Top
            TxtEht1Tab4Zus4.Height = H5PKonst.HH24
            TxtEht1Tab4Zus4.Width = TxtEht1Tab4Zus1.Width
            '
            LblEht1Tab4ObjSuZus4.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus4.Top = LblEht1Tab4Zus4.Top
            LblEht1Tab4ObjSuZus4.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus4.Width = H5PKonst.HW126
            LblEht1Tab4ObjSuZus4.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
            LblEht1Tab4Zus5.Left = LblEht1Tab4Ueb2ObjBez.Left
            LblEht1Tab4Zus5.Top = LblEht1Tab4Zus4.Top + LblEht1Tab4Zus4.Height
            LblEht1Tab4Zus5.Height = H5PKonst.HH24
            LblEht1Tab4Zus5.Width = H5PKonst.HW176
            LblEht1Tab4Zus5.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab4Zus5.Text = Trim(H5PKonst.HObjKBezZus5)
            '
            TxtEht1Tab4Zus5.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus5.Top = LblEht1Tab4Zus5.Top
            TxtEht1Tab4Zus5.Height = H5PKonst.HH24
            TxtEht1Tab4Zus5.Width = TxtEht1Tab4Zus1.Width
            '
            LblEht1Tab4ObjSuZus5.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus5.Top = LblEht1Tab4Zus5.Top
            LblEht1Tab4ObjSuZus5.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus5.Width = H5PKonst.HW126
            LblEht1Tab4ObjSuZus5.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
            LblEht1Tab4Zus6.Left = LblEht1Tab4Ueb2ObjBez.Left
            LblEht1Tab4Zus6.Top = LblEht1Tab4Zus5.Top + LblEht1Tab4Zus5.Height
            LblEht1Tab4Zus6.Height = H5PKonst.HH24
            LblEht1Tab4Zus6.Width = H5PKonst.HW176
            LblEht1Tab4Zus6.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab4Zus6.Text = Trim(H5PKonst.HObjKBezZus6)
            '
            TxtEht1Tab4Zus6.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus6.Top = LblEht1Tab4Zus6.Top
            TxtEht1Tab4Zus6.Height = H5PKonst.HH24
            TxtEht1Tab4Zus6.Width = TxtEht1Tab4Zus1.Width
            '
            LblEht1Tab4ObjSuZus6.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus6.Top = LblEht1Tab4Zus6.Top
            LblEht1Tab4ObjSuZus6.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus6.Width = H5PKonst.HW126
            LblEht1Tab4ObjSuZus6.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
            LblEht1Tab4Zus7.Left = LblEht1Tab4Ueb2ObjBez.Left
            LblEht1Tab4Zus7.Top = LblEht1Tab4Zus6.Top + LblEht1Tab4Zus6.Height
            LblEht1Tab4Zus7.Height = H5PKonst.HH24
            LblEht1Tab4Zus7.Width = H5PKonst.HW176
            LblEht1Tab4Zus7.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            LblEht1Tab4Zus7.Text = Trim(H5PKonst.HObjKBezZus7)
            '
            TxtEht1Tab4Zus7.Left = LblEht1Tab4Ueb2Eht.Left
            TxtEht1Tab4Zus7.Top = LblEht1Tab4Zus7.Top
            TxtEht1Tab4Zus7.Height = H5PKonst.HH24
            TxtEht1Tab4Zus7.Width = TxtEht1Tab4Zus1.Width
            '
            LblEht1Tab4ObjSuZus7.Left = LblEht1Tab4Ueb2ObjSu.Left
            LblEht1Tab4ObjSuZus7.Top = LblEht1Tab4Zus7.Top
            LblEht1Tab4ObjSuZus7.Height = H5PKonst.HH24
            LblEht1Tab4ObjSuZus7.Width = H5PKonst.HW126
            LblEht1Tab4ObjSuZus7.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            '
        Catch ex As Exception
            ' Same fatal error path as above. A failing layout step ends the program instead of
            ' leaving a half-built tab.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab4Aufbau !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '==============================================================================================================================================
    Public Sub SubEht1Tab4Fuellen()
        '   ZUS-Felder füllen
10:
        ' Only displays values and reads no files. The seven apartment shares HEhtZus1 to HEhtZus7
        ' go into the editable text boxes, and the seven house totals HObjZus1 to HObjZus7 go into
        ' the labels. Both sets must be loaded into H5PKonst before the call, and each value is
        ' formatted by FunNumDru73.
        Try

            ' Each value is staged in the shared field HNumD before formatting. After this
            ' routine, HNumD still holds HObjZus7, which matters to any later code that reads
            ' HNumD without setting it first.
            H5PKonst.HNumD = H5PKonst.HEhtZus1
            TxtEht1Tab4Zus1.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HEhtZus2
            TxtEht1Tab4Zus2.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HEhtZus3
            TxtEht1Tab4Zus3.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HEhtZus4
            TxtEht1Tab4Zus4.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HEhtZus5
            TxtEht1Tab4Zus5.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HEhtZus6
            TxtEht1Tab4Zus6.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HEhtZus7
            TxtEht1Tab4Zus7.Text = FunNumDru73(H5PKonst.HNumD)
            '
            H5PKonst.HNumD = H5PKonst.HObjZus1
            LblEht1Tab4ObjSuZus1.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HObjZus2
            LblEht1Tab4ObjSuZus2.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HObjZus3
            LblEht1Tab4ObjSuZus3.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HObjZus4
            LblEht1Tab4ObjSuZus4.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HObjZus5
            LblEht1Tab4ObjSuZus5.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HObjZus6
            LblEht1Tab4ObjSuZus6.Text = FunNumDru73(H5PKonst.HNumD)
            H5PKonst.HNumD = H5PKonst.HObjZus7
            LblEht1Tab4ObjSuZus7.Text = FunNumDru73(H5PKonst.HNumD)
            '
        Catch ex As Exception
            ' Same fatal error path as above, so a formatting failure ends the program.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab4Fuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    '====================================================================================================================
    '   ENDE       SUBs aus H5PEht1Eht      
    '
    '====================================================================================================================

    '====================================================================================================================================================================================================
    '
    '   ENDE   Alle Subs in alphabetischer Folge
    '
    '====================================================================================================================================================================================================

End Class
