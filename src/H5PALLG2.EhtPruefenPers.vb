' Validates the date entries that go with person counts for one dwelling, checking three groups
' (1, 2 and 3), each with up to three consecutive entries a, b and c, where each entry is a count,
' a start and an end. SubEhtPruefenPers reads only module-level variables and reports through two
' of them: HFehlKzSubEhtPruefenPers stays True when every check passes and turns False at the
' first failed check. At that point HFehlText holds a "Wohnung-Nr." header plus exactly one
' message, and the sub returns at once. Callers fill the fields first, then read the flag and, on
' False, the text. An unexpected exception shows an error, closes files and ends the whole
' program.
Option Explicit On
Option Strict Off

Partial Module H5PALLG2

    ' Subs/Funktionen befinden sich in H5PAllg2.vb :

    '   Liste der Subs/Funktionen der H5PAllg2 :
    '   =========================================
    ' Sub SubEhtPruefenPers

    Public Sub SubEhtPruefenPers()
        'Prüft die Eingabefelder für Datumsangaben bei Personenanzahl-Änderungen in den Wohnungen
        'Wird für KFE-Nr.1, 2 und 3 benötigt, deshalb ein eigenes Modul

300:
        ' The label just before Try is what Err.Erl reports in the Catch block, because it is the
        ' last numeric label reached before any statement in the body.
        Try
            ' HFehlText is overwritten rather than appended to, so text from an earlier call is
            ' discarded. The header ends with a line break so that the single message added on
            ' failure starts on its own line.
            HFehlText = "Wohnung-Nr. " & HEhtNr1 & "/" & HEhtNr2 & vbCrLf
            ' The flag starts True, and every later assignment sets it to False directly before
            ' Exit Sub, so a caller that sees True knows that no check failed.
            HFehlKzSubEhtPruefenPers = True   ' Fehlerkennzeichen

            'Wohnung 1

            If HEhtPers1aAnz > 0 And IsDate(HEhtPers1aBeg) = False Then
                ' A positive count requires a start date. A count of zero or below skips this
                ' test, so that entry's dates are then checked only by the range rule below.
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 1 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            ' The range is compared only when both fields pass IsDate, so an end without a start,
            ' or text that IsDate rejects, is not flagged here. VB's And evaluates both operands,
            ' which does no harm because IsDate has no side effects.
            If IsDate(HEhtPers1aBeg) And IsDate(HEhtPers1aEnd) Then  ' Bis nur wenn Von vorhanden
                ' With Option Strict Off this assignment relies on implicit conversion, and the
                ' IsDate guard above ensures that only accepted values reach it. Both module
                ' variables keep the last compared pair after the sub returns.
                HEingabeDatumVonDate = HEhtPers1aBeg
                HEingabeDatumBisDate = HEhtPers1aEnd
                ' The comparison is strict. An end one day before the start fails, while an end
                ' equal to the start passes.
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

            If HEhtPers1bAnz > 0 And IsDate(HEhtPers1bBeg) = False Then
                HFehlText = HFehlText & "vom-Datum bei Änderung der Personen 1 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers1bBeg) And IsDate(HEhtPers1bEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers1bBeg
                HEingabeDatumBisDate = HEhtPers1bEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Änderung der Personen 1 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If
            ' Entries a and b are consecutive, so when both carry a positive count, entry a must
            ' be closed by an end date. For example, 1a with count 3 and no end plus 1b with count
            ' 4 fails here, while the same 1a with 1b count 0 passes. This runs after b's own
            ' start and range checks, so those messages take precedence.
            If HEhtPers1aAnz > 0 And IsDate(HEhtPers1aEnd) = False And HEhtPers1bAnz > 0 Then
                HFehlText = HFehlText & "bis-Datum bei Personenanzahl 1 prüfen !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If

            If HEhtPers1cAnz > 0 And IsDate(HEhtPers1cBeg) = False Then
                HFehlText = HFehlText & "vom-Datum bei Änderung der Personen 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers1cBeg) And IsDate(HEhtPers1cEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers1cBeg
                HEingabeDatumBisDate = HEhtPers1cEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Änderung der Personen 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If
            ' This is the same chaining rule one step later: entry b needs an end whenever entry c
            ' carries a positive count.
            If HEhtPers1bAnz > 0 And IsDate(HEhtPers1bEnd) = False And HEhtPers1cAnz > 0 Then
                HFehlText = HFehlText & "bis-Datum bei Änderung der Personen 1 prüfen !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If

            ' When HEhtVEnd holds a date, every entry in group 1 with a positive count must also
            ' have an end. This is stricter than the chaining rules, which only require an end on
            ' an entry followed by another used entry. Without such a date, the last used entry
            ' may stay open.
            If IsDate(HEhtVEnd) Then
                If HEhtPers1aAnz > 0 And IsDate(HEhtPers1aEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 1 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
                If HEhtPers1bAnz > 0 And IsDate(HEhtPers1bEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Änderung der Personen 1 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
                If HEhtPers1cAnz > 0 And IsDate(HEhtPers1cEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Änderung der Personen 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

            'Wohnung 2

            If HEhtPers2aAnz > 0 And IsDate(HEhtPers2aBeg) = False Then
                ' Group 2 repeats group 1's sequence on the HEhtPers2 fields. Any failure in group
                ' 1 has already returned, so only one message is ever reported.
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers2aBeg) And IsDate(HEhtPers2aEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers2aBeg
                HEingabeDatumBisDate = HEhtPers2aEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

            ' Entries b and c of this group report the same message text as entry a.
            If HEhtPers2bAnz > 0 And IsDate(HEhtPers2bBeg) = False Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers2bBeg) And IsDate(HEhtPers2bEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers2bBeg
                HEingabeDatumBisDate = HEhtPers2bEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If
            ' This is the chaining rule for group 2: entry a needs an end date when entry b
            ' carries a positive count.
            If HEhtPers2aAnz > 0 And IsDate(HEhtPers2aEnd) = False And HEhtPers2bAnz > 0 Then
                HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 prüfen !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If

            If HEhtPers2cAnz > 0 And IsDate(HEhtPers2cBeg) = False Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 2 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers2cBeg) And IsDate(HEhtPers2cEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers2cBeg
                HEingabeDatumBisDate = HEhtPers2cEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 2 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If
            ' Entry b needs an end date when entry c carries a positive count.
            If HEhtPers2bAnz > 0 And IsDate(HEhtPers2bEnd) = False And HEhtPers2cAnz > 0 Then
                HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 prüfen !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If

            ' The same rule applies with HEhtVEnd as for group 1: once it holds a date, no entry
            ' with a positive count may be left without an end.
            If IsDate(HEhtVEnd) Then
                If HEhtPers2aAnz > 0 And IsDate(HEhtPers2aEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
                If HEhtPers2bAnz > 0 And IsDate(HEhtPers2bEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
                If HEhtPers2cAnz > 0 And IsDate(HEhtPers2cEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 2 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

            'Wohnung 3

            If HEhtPers3aAnz > 0 And IsDate(HEhtPers3aBeg) = False Then
                ' Group 3 follows the same order as the other groups: a's start, a's range, b's
                ' start, b's range, the a-to-b chain, c's start, c's range, the b-to-c chain, and
                ' finally the HEhtVEnd rule.
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 3 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers3aBeg) And IsDate(HEhtPers3aEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers3aBeg
                HEingabeDatumBisDate = HEhtPers3aEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

            If HEhtPers3bAnz > 0 And IsDate(HEhtPers3bBeg) = False Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 3 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers3bBeg) And IsDate(HEhtPers3bEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers3bBeg
                HEingabeDatumBisDate = HEhtPers3bEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

            ' Entry a needs an end date when entry b carries a positive count.
            If HEhtPers3aAnz > 0 And IsDate(HEhtPers3aEnd) = False And HEhtPers3bAnz > 0 Then
                HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 prüfen !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If

            If HEhtPers3cAnz > 0 And IsDate(HEhtPers3cBeg) = False Then
                HFehlText = HFehlText & "vom-Datum bei Personenanzahl 3 fehlt !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If
            If IsDate(HEhtPers3cBeg) And IsDate(HEhtPers3cEnd) Then  ' Bis nur wenn Von vorhanden
                HEingabeDatumVonDate = HEhtPers3cBeg
                HEingabeDatumBisDate = HEhtPers3cEnd
                If HEingabeDatumBisDate < HEingabeDatumVonDate Then
                    HFehlText = HFehlText & "vom-bis-Datum bei Personenanzahl 3 prüfen !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If
            ' Entry b needs an end date when entry c carries a positive count.
            If HEhtPers3bAnz > 0 And IsDate(HEhtPers3bEnd) = False And HEhtPers3cAnz > 0 Then
                HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 prüfen !"
                HFehlKzSubEhtPruefenPers = False
                Exit Sub
            End If

            ' These are the last checks. If they all pass, control falls through to End Sub with
            ' the flag still True and HFehlText holding only the header line.
            If IsDate(HEhtVEnd) Then
                If HEhtPers3aAnz > 0 And IsDate(HEhtPers3aEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
                If HEhtPers3bAnz > 0 And IsDate(HEhtPers3bEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
                If HEhtPers3cAnz > 0 And IsDate(HEhtPers3cEnd) = False Then
                    HFehlText = HFehlText & "bis-Datum bei Personenanzahl 3 fehlt !"
                    HFehlKzSubEhtPruefenPers = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Err.Erl gives the most recent numeric label executed, which is the one before Try,
            ' so every exception caught here reports the same label value.
            HSubFehlerText1 = "Fehler in der Routine H5PAllg2.SubEhtPruefenPers !" & vbCrLf & _
                  "Fehlerzeile = " & Err.Erl

            Call SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen. End then
            ' stops the application immediately, so control never returns to the caller after an
            ' exception.
            FileClose()
            End
        End Try

    End Sub

End Module
