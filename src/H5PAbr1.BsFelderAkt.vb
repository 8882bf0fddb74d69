' Copies the font shown on Haus6Start.LblBsFontFelder onto this form's field labels, date pickers,
' object-number list, project/single option group and buttons, so they all change together after
' the field font is switched. Any exception is reported through H5PALLG2.SubFehlermeldung, after
' which open files are closed and the program ends.
Option Explicit On


Partial Friend Class H5PAbr1
    Inherits System.Windows.Forms.Form

    ' *** sub-Programm zur Formatierung der Bildschirmoberfläche 
    ' *** nach Umstellung der FONT-Parameter der selektierten Bildschirmseite
    ' *** Für die Bildschirmseite Ansicht/BildschirmseitenFont/Felder
    Private Sub SubBsFelderAkt()
33:     Try
            ' Every control reads the same source label's font, so a later font change takes
            ' effect here only when this routine runs again.
            LblAbr1Oben1.Font = Haus6Start.LblBsFontFelder.Font
            ' 04.07.2021
            ' *** Objektnummer in einer ListView
            ListViewObjNr.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1Von.Font = Haus6Start.LblBsFontFelder.Font
            DTPAbr1Von.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1Bis.Font = Haus6Start.LblBsFontFelder.Font
            DTPAbr1Bis.Font = Haus6Start.LblBsFontFelder.Font
            ' Projekt-/Einzel
            GroupAbr1PE.Font = Haus6Start.LblBsFontFelder.Font
            ' Radio buttons and labels are set one by one, so none of them keeps its own font
            ' instead of the group box's.
            RadioAbr1P.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1P1.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1P2.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1P3.Font = Haus6Start.LblBsFontFelder.Font
            RadioAbr1E.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1E1.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1E2.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1E3.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1E4.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1E5.Font = Haus6Start.LblBsFontFelder.Font
            LblAbr1E6.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAbr1SichStart.Font = Haus6Start.LblBsFontFelder.Font
            ButtonAbr1Vor.Font = Haus6Start.LblBsFontFelder.Font
        Catch ex1 As Exception
            ' The message names this form and routine and appends Err.Erl for the error handler.
            H5PKonst.HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call H5PALLG2.SubFehlermeldung()
            ' FileClose without arguments closes every file opened with FileOpen before End stops
            ' the whole application.
            FileClose()
            End
        End Try
    End Sub

End Class
