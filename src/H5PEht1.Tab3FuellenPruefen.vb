Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Copies three independent person keys into this tab's text boxes and date pickers. Each key
	''' has a base count (a) and two later changes (b, c), and each count has a begin and an end
	''' date. SubEht1Tab3Pruefen writes the same HEht fields back in the same order, so a field
	''' added here needs its matching line there.
	''' </summary>
	Private Sub SubEht1Tab3Fuellen()
        ' Subroutine zur Eingabe - individuelle Daten - holen
10:
        ' Any exception in the nine groups goes to the Catch below, which ends the program, so a
        ' half-filled tab is never left for the user to work with.
        Try
            ' The count passes through the shared field HNumD before FunNumDru72 formats it for
            ' the box. Each of the nine count lines overwrites HNumD, so it holds only the last
            ' count once the fill ends.
            HNumD = HEhtPers1aAnz : TxtEht1Tab3Pers1aAnz.Text = FunNumDru72(HNumD)
            ' In a single-line If, every colon-joined statement after Then belongs to the Then
            ' branch and every one after Else to the Else branch. A value IsDate rejects, such as
            ' the ten spaces SubEht1Tab3Pruefen stores for an unchecked picker, leaves the picker
            ' unchecked and parked on HTagesDatumTTMMJJJJ, because the picker always needs some
            ' date value.
            If IsDate(HEhtPers1aBeg) Then DTPEht1Tab3Pers1aBeg.Value = HEhtPers1aBeg : DTPEht1Tab3Pers1aBeg.Checked = True Else DTPEht1Tab3Pers1aBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers1aBeg.Checked = False
            ' An open end date is represented only by the unchecked state. The date shown in that
            ' case is the fill-in value, not stored data.
            If IsDate(HEhtPers1aEnd) Then DTPEht1Tab3Pers1aEnd.Value = HEhtPers1aEnd : DTPEht1Tab3Pers1aEnd.Checked = True Else DTPEht1Tab3Pers1aEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers1aEnd.Checked = False
            ''~~~1. Pers-Änderung
            HNumD = HEhtPers1bAnz : TxtEht1Tab3Pers1bAnz.Text = FunNumDru72(HNumD)
            ' The b fields are the first change of the count for key 1 and follow the same
            ' filled-or-unchecked rule.
            If IsDate(HEhtPers1bBeg) Then DTPEht1Tab3Pers1bBeg.Value = HEhtPers1bBeg : DTPEht1Tab3Pers1bBeg.Checked = True Else DTPEht1Tab3Pers1bBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers1bBeg.Checked = False
            If IsDate(HEhtPers1bEnd) Then DTPEht1Tab3Pers1bEnd.Value = HEhtPers1bEnd : DTPEht1Tab3Pers1bEnd.Checked = True Else DTPEht1Tab3Pers1bEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers1bEnd.Checked = False
            ''~~~2. Pers-Änderung
            HNumD = HEhtPers1cAnz : TxtEht1Tab3Pers1cAnz.Text = FunNumDru72(HNumD)
            ' The c fields are the second change, the last one each key allows.
            If IsDate(HEhtPers1cBeg) Then DTPEht1Tab3Pers1cBeg.Value = HEhtPers1cBeg : DTPEht1Tab3Pers1cBeg.Checked = True Else DTPEht1Tab3Pers1cBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers1cBeg.Checked = False
            If IsDate(HEhtPers1cEnd) Then DTPEht1Tab3Pers1cEnd.Value = HEhtPers1cEnd : DTPEht1Tab3Pers1cEnd.Checked = True Else DTPEht1Tab3Pers1cEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers1cEnd.Checked = False
20:
            '~~~Pers2
            HNumD = HEhtPers2aAnz : TxtEht1Tab3Pers2aAnz.Text = FunNumDru72(HNumD)
            ' Key 2 is filled from its own fields and shares nothing with key 1 except HNumD and
            ' the fill-in date.
            If IsDate(HEhtPers2aBeg) Then DTPEht1Tab3Pers2aBeg.Value = HEhtPers2aBeg : DTPEht1Tab3Pers2aBeg.Checked = True Else DTPEht1Tab3Pers2aBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers2aBeg.Checked = False
            If IsDate(HEhtPers2aEnd) Then DTPEht1Tab3Pers2aEnd.Value = HEhtPers2aEnd : DTPEht1Tab3Pers2aEnd.Checked = True Else DTPEht1Tab3Pers2aEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers2aEnd.Checked = False
            ''~~~1. Pers-Änderung
            HNumD = HEhtPers2bAnz : TxtEht1Tab3Pers2bAnz.Text = FunNumDru72(HNumD)
            If IsDate(HEhtPers2bBeg) Then DTPEht1Tab3Pers2bBeg.Value = HEhtPers2bBeg : DTPEht1Tab3Pers2bBeg.Checked = True Else DTPEht1Tab3Pers2bBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers2bBeg.Checked = False
            If IsDate(HEhtPers2bEnd) Then DTPEht1Tab3Pers2bEnd.Value = HEhtPers2bEnd : DTPEht1Tab3Pers2bEnd.Checked = True Else DTPEht1Tab3Pers2bEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers2bEnd.Checked = False
            ''~~~2. Pers-Änderung
            HNumD = HEhtPers2cAnz : TxtEht1Tab3Pers2cAnz.Text = FunNumDru72(HNumD)
            If IsDate(HEhtPers2cBeg) Then DTPEht1Tab3Pers2cBeg.Value = HEhtPers2cBeg : DTPEht1Tab3Pers2cBeg.Checked = True Else DTPEht1Tab3Pers2cBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers2cBeg.Checked = False
            If IsDate(HEhtPers2cEnd) Then DTPEht1Tab3Pers2cEnd.Value = HEhtPers2cEnd : DTPEht1Tab3Pers2cEnd.Checked = True Else DTPEht1Tab3Pers2cEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers2cEnd.Checked = False
            '~~~Pers3
            HNumD = HEhtPers3aAnz : TxtEht1Tab3Pers3aAnz.Text = FunNumDru72(HNumD)
            ' Key 3 repeats the pattern, so each key has nine controls: three counts and six
            ' dates.
            If IsDate(HEhtPers3aBeg) Then DTPEht1Tab3Pers3aBeg.Value = HEhtPers3aBeg : DTPEht1Tab3Pers3aBeg.Checked = True Else DTPEht1Tab3Pers3aBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers3aBeg.Checked = False
            If IsDate(HEhtPers3aEnd) Then DTPEht1Tab3Pers3aEnd.Value = HEhtPers3aEnd : DTPEht1Tab3Pers3aEnd.Checked = True Else DTPEht1Tab3Pers3aEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers3aEnd.Checked = False
            ''~~~1. Pers-Änderung
            HNumD = HEhtPers3bAnz : TxtEht1Tab3Pers3bAnz.Text = FunNumDru72(HNumD)
            If IsDate(HEhtPers3bBeg) Then DTPEht1Tab3Pers3bBeg.Value = HEhtPers3bBeg : DTPEht1Tab3Pers3bBeg.Checked = True Else DTPEht1Tab3Pers3bBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers3bBeg.Checked = False
            If IsDate(HEhtPers3bEnd) Then DTPEht1Tab3Pers3bEnd.Value = HEhtPers3bEnd : DTPEht1Tab3Pers3bEnd.Checked = True Else DTPEht1Tab3Pers3bEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers3bEnd.Checked = False
            ''~~~2. Pers-Änderung
            HNumD = HEhtPers3cAnz : TxtEht1Tab3Pers3cAnz.Text = FunNumDru72(HNumD)
            If IsDate(HEhtPers3cBeg) Then DTPEht1Tab3Pers3cBeg.Value = HEhtPers3cBeg : DTPEht1Tab3Pers3cBeg.Checked = True Else DTPEht1Tab3Pers3cBeg.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers3cBeg.Checked = False
            If IsDate(HEhtPers3cEnd) Then DTPEht1Tab3Pers3cEnd.Value = HEhtPers3cEnd : DTPEht1Tab3Pers3cEnd.Checked = True Else DTPEht1Tab3Pers3cEnd.Value = HTagesDatumTTMMJJJJ : DTPEht1Tab3Pers3cEnd.Checked = False

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed. A failure after label 20, in key 2
            ' or key 3, reports 20, and one earlier reports 10. More labels would narrow the
            ' report.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab3Fuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            ' The message text must be in HSubFehlerText1 before this call, which is why it is
            ' built on the line above.
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through FileOpen. The End after
            ' it stops the whole program at once, so no caller ever sees this routine return after
            ' a failure.
            FileClose()
            End
        End Try
	End Sub
	
	''' <summary>
	''' Builds the help text for this tab in the form field Hilfe; nothing here displays it.
	''' </summary>
	Private Sub SubEht1Tab3HilfeBilden()

        ' The first assignment replaces any earlier text in Hilfe. Each later line appends after
        ' vbCrLf, and a double vbCrLf leaves a blank line.
        Hilfe = "Die Personenschlüssel 1 und 2 und 3 sind drei voneinander unabhängige Personenschlüssel für Aufteilungen nach unterschiedlicher "
        Hilfe = Hilfe & vbCrLf & "Personenanzahl, z.B. werden Müll und Wasser nach einer unterschiedlichen Personenanzahl abgerechnet."
        Hilfe = Hilfe & vbCrLf & "Je Personenschlüssel gibt es die Möglichkeit einer 2-fachen Änderung der Personenanzahl, z. B. durch Auszug einer Person."
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Beispiel für Personenanzahl 1:"
        Hilfe = Hilfe & vbCrLf & "In einer Wohnung leben 2 Personen:"
        Hilfe = Hilfe & vbCrLf & "Bildschirm: Personenanzahl 1 = 2 Pers. vom 01.01.1990 , ohne bis-Datum"
        Hilfe = Hilfe & vbCrLf & "            1. Änderung und 2. Änderung der Personenanzahl bleiben frei."
        ' The example shows the chaining the tab expects: a change begins the day after the
        ' previous period ends, as 31.10.1990 is followed by 01.11.1990, and the period still
        ' running keeps its end date unchecked.
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Am 31.10.1990 zieht eine Person aus dieser gleichen Wohnung aus:"
        Hilfe = Hilfe & vbCrLf & "Bildschirm: Personenanzahl 1 = 2 Pers. vom 01.01.1990 bis 31.10.1990"
        Hilfe = Hilfe & vbCrLf & "            1. Änderung der Personenanzahl = 1 Pers. vom 01.11.1990, ohne bis-Datum"
        Hilfe = Hilfe & vbCrLf & "            2. Änderung der Personenanzahl bleibt frei."
        ' After the second change is used, the key has no free slot left for a further change.
        Hilfe = Hilfe & vbCrLf & vbCrLf & "Ab 25.01.1992 wohnen wieder 2 Personen in der Wohnung:"
        Hilfe = Hilfe & vbCrLf & "Bildschirm: Personenanzahl 1 = 2 Pers. vom 01.01.1990 bis 31.10.1990"
        Hilfe = Hilfe & vbCrLf & "            1. Änderung der Personenanzahl = 1 Pers. vom 01.11.1990 bis 24.01.1992"
        Hilfe = Hilfe & vbCrLf & "            2. Änderung der Personenanzahl = 2 Pers. vom 25.01.1992, ohne bis-Datum"
        Hilfe = Hilfe & vbCrLf & vbCrLf & "In den Feldern 'Personenanzahl' sind jeweils 2 Dezimalstellen zugelassen."
        Hilfe = Hilfe & vbCrLf & "Zur Erfassung und Prüfung der Personenanzahl beachten Sie bitte auch den Aufruf"
        Hilfe = Hilfe & vbCrLf & ">Verteilerschlüssel anzeigen / Personen'."

    End Sub
	
    ''' <summary>
    ''' Reads the tab back into the HEht fields in the order key 1 to key 3, and within each key a,
    ''' b, c. Each count is checked before its two dates are taken.
    ''' </summary>
    Private Sub SubEht1Tab3Pruefen()

        ' Subroutine zur Eingabe - individuelle Daten - holen
200:
        Try
            ' HFehlKz starts True and becomes False only at the first rejected count, so a caller
            ' can test it after the call to decide whether to go on.
            HFehlKz = True
            ' A count that IsNumeric rejects, including an empty box, shows the label's text
            ' followed by " ?" and leaves at once. Fields earlier in the order are already
            ' overwritten, while later ones keep their old values. For example, an invalid count
            ' in the 2b box leaves 1a through 2a updated and 2b through 3c untouched.
            If IsNumeric(TxtEht1Tab3Pers1aAnz.Text) Then HEhtPers1aAnz = TxtEht1Tab3Pers1aAnz.Text Else MsgBox(LblEht1Tab3Pers1aAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            ' With Option Strict Off the picker's Date is turned into a string in the current
            ' culture, and Left keeps its first 10 characters. A dd.MM.yyyy culture gives a value
            ' such as 25.01.1992. An unchecked picker stores Space(10), which SubEht1Tab3Fuellen
            ' reads back as no date.
            If DTPEht1Tab3Pers1aBeg.Checked Then HEhtPers1aBeg = VB.Left(DTPEht1Tab3Pers1aBeg.Value, 10) Else HEhtPers1aBeg = Space(10)
            If DTPEht1Tab3Pers1aEnd.Checked Then HEhtPers1aEnd = VB.Left(DTPEht1Tab3Pers1aEnd.Value, 10) Else HEhtPers1aEnd = Space(10)
            ' Pers-Änderung 1
            If IsNumeric(TxtEht1Tab3Pers1bAnz.Text) Then HEhtPers1bAnz = TxtEht1Tab3Pers1bAnz.Text Else MsgBox(LblEht1Tab3Pers1bAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            ' Dates of the first change follow the same checked-or-blank rule. No check compares
            ' them with the base period's dates.
            If DTPEht1Tab3Pers1bBeg.Checked Then HEhtPers1bBeg = VB.Left(DTPEht1Tab3Pers1bBeg.Value, 10) Else HEhtPers1bBeg = Space(10)
            If DTPEht1Tab3Pers1bEnd.Checked Then HEhtPers1bEnd = VB.Left(DTPEht1Tab3Pers1bEnd.Value, 10) Else HEhtPers1bEnd = Space(10)
            ' Pers-Änderung 2
            If IsNumeric(TxtEht1Tab3Pers1cAnz.Text) Then HEhtPers1cAnz = TxtEht1Tab3Pers1cAnz.Text Else MsgBox(LblEht1Tab3Pers1cAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            ' Dates of the second change are likewise taken as they stand, with no ordering check
            ' between begin and end.
            If DTPEht1Tab3Pers1cBeg.Checked Then HEhtPers1cBeg = VB.Left(DTPEht1Tab3Pers1cBeg.Value, 10) Else HEhtPers1cBeg = Space(10)
            If DTPEht1Tab3Pers1cEnd.Checked Then HEhtPers1cEnd = VB.Left(DTPEht1Tab3Pers1cEnd.Value, 10) Else HEhtPers1cEnd = Space(10)
            ' Pers2
            If IsNumeric(TxtEht1Tab3Pers2aAnz.Text) Then HEhtPers2aAnz = TxtEht1Tab3Pers2aAnz.Text Else MsgBox(LblEht1Tab3Pers2aAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            If DTPEht1Tab3Pers2aBeg.Checked Then HEhtPers2aBeg = VB.Left(DTPEht1Tab3Pers2aBeg.Value, 10) Else HEhtPers2aBeg = Space(10)
            If DTPEht1Tab3Pers2aEnd.Checked Then HEhtPers2aEnd = VB.Left(DTPEht1Tab3Pers2aEnd.Value, 10) Else HEhtPers2aEnd = Space(10)
            ' Pers-Änderung 1
            If IsNumeric(TxtEht1Tab3Pers2bAnz.Text) Then HEhtPers2bAnz = TxtEht1Tab3Pers2bAnz.Text Else MsgBox(LblEht1Tab3Pers2bAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            If DTPEht1Tab3Pers2bBeg.Checked Then HEhtPers2bBeg = VB.Left(DTPEht1Tab3Pers2bBeg.Value, 10) Else HEhtPers2bBeg = Space(10)
            If DTPEht1Tab3Pers2bEnd.Checked Then HEhtPers2bEnd = VB.Left(DTPEht1Tab3Pers2bEnd.Value, 10) Else HEhtPers2bEnd = Space(10)
            ' Pers-Änderung 2
            If IsNumeric(TxtEht1Tab3Pers2cAnz.Text) Then HEhtPers2cAnz = TxtEht1Tab3Pers2cAnz.Text Else MsgBox(LblEht1Tab3Pers2cAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            If DTPEht1Tab3Pers2cBeg.Checked Then HEhtPers2cBeg = VB.Left(DTPEht1Tab3Pers2cBeg.Value, 10) Else HEhtPers2cBeg = Space(10)
            If DTPEht1Tab3Pers2cEnd.Checked Then HEhtPers2cEnd = VB.Left(DTPEht1Tab3Pers2cEnd.Value, 10) Else HEhtPers2cEnd = Space(10)
            ' Pers3
            If IsNumeric(TxtEht1Tab3Pers3aAnz.Text) Then HEhtPers3aAnz = TxtEht1Tab3Pers3aAnz.Text Else MsgBox(LblEht1Tab3Pers3aAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            If DTPEht1Tab3Pers3aBeg.Checked Then HEhtPers3aBeg = VB.Left(DTPEht1Tab3Pers3aBeg.Value, 10) Else HEhtPers3aBeg = Space(10)
            If DTPEht1Tab3Pers3aEnd.Checked Then HEhtPers3aEnd = VB.Left(DTPEht1Tab3Pers3aEnd.Value, 10) Else HEhtPers3aEnd = Space(10)
            ' Pers-Änderung 1
            If IsNumeric(TxtEht1Tab3Pers3bAnz.Text) Then HEhtPers3bAnz = TxtEht1Tab3Pers3bAnz.Text Else MsgBox(LblEht1Tab3Pers3bAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            If DTPEht1Tab3Pers3bBeg.Checked Then HEhtPers3bBeg = VB.Left(DTPEht1Tab3Pers3bBeg.Value, 10) Else HEhtPers3bBeg = Space(10)
            If DTPEht1Tab3Pers3bEnd.Checked Then HEhtPers3bEnd = VB.Left(DTPEht1Tab3Pers3bEnd.Value, 10) Else HEhtPers3bEnd = Space(10)
            ' Pers-Änderung 2
            If IsNumeric(TxtEht1Tab3Pers3cAnz.Text) Then HEhtPers3cAnz = TxtEht1Tab3Pers3cAnz.Text Else MsgBox(LblEht1Tab3Pers3cAnz.Text & " ?", MsgBoxStyle.Critical, HProgBez) : HFehlKz = False : Exit Sub
            If DTPEht1Tab3Pers3cBeg.Checked Then HEhtPers3cBeg = VB.Left(DTPEht1Tab3Pers3cBeg.Value, 10) Else HEhtPers3cBeg = Space(10)
            If DTPEht1Tab3Pers3cEnd.Checked Then HEhtPers3cEnd = VB.Left(DTPEht1Tab3Pers3cEnd.Value, 10) Else HEhtPers3cEnd = Space(10)

        Catch ex As Exception
            ' Pruefen has only label 200, so Err.Erl reports 200 for any failure in this routine.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubEht1Tab3Pruefen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            ' As in SubEht1Tab3Fuellen, all open files are closed and the program ends, so HFehlKz
            ' is never read after an exception.
            FileClose()
            End
        End Try
    End Sub
End Class
