' Extracts the input tax contained in a gross amount from the amount and rate boxes and shows it
' rounded to two decimals and negated; any exception reports an error, closes open files and ends
' the program.
Option Strict Off
Option Explicit On


Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

   Private Sub SubZahlVorstBilden()
77:
      Try
         '------------------------------------------------------------------------
         'Beschreibung:  Zahl vom Brutto die VorSt herausrechen !!!
         '------------------------------------------------------------------------
         '
         If Not IsNumeric(TxtZahlBetr.Text) OrElse Not FunDecOk(TxtZahlBetr.Text) Then Exit Sub
         ' Invalid input in either box leaves the tax box unchanged.
         If Not IsNumeric(TxtZahlVStProz.Text) OrElse Not FunDecOk(TxtZahlVStProz.Text) Then Exit Sub

         ' A negative rate with a nonzero amount matches neither branch, so the tax box keeps its
         ' old value.
         If CDec(TxtZahlBetr.Text) = 0 Or CDbl(TxtZahlVStProz.Text) = 0 Then
            HNumD = 0 : TxtZahlVStBetr.Text = FunNumDru72(HNumD) : Exit Sub
         ElseIf CDec(TxtZahlBetr.Text) <> 0 And CDec(TxtZahlVStProz.Text) > 0 Then
            ' Example: amount 119 at rate 19 gives 119 / 119 * 19 = 19, displayed as -19.
            HNumD = CDec(TxtZahlBetr.Text) / (100 + CDec(TxtZahlVStProz.Text)) * CDec(TxtZahlVStProz.Text)
            HNumD = Math.Round(HNumD, 2)
            HNumD = HNumD * -1
            TxtZahlVStBetr.Text = FunNumDru72(HNumD) : Exit Sub
         End If

      Catch g As Exception
         HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubZahlVorstBilden !" & vbCrLf _
                         & "Fehlerzeile = " & CStr(Err.Erl)
         SubFehlermeldung()
         FileClose()
         End
      End Try
   End Sub
End Class
