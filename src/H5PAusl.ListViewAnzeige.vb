Partial Friend Class H5PAusl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles a sort arrow on the clicked header and re-sorts the list. Only columns 1 to 10 take
    ''' part. Each of them has two codes for HSortSpalte: one used when its header already ends in
    ''' HPfeilSortAuf, and one used in every other case. Example for column 1: the first click sets
    ''' 11 and appends HPfeilSortAuf, the second sets 19 and swaps in HPfeilSortAb, and the third
    ''' sets 11 again and swaps back to HPfeilSortAuf.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick

        'Beim Anklicken eines Spaltenkopfs in der Listview wird die Bezeichnung um einen 
        'entsprechenden Pfeil (für Sortierung) ergänzt bzw. modifiziert.

4:
        Try

            'Die Bezeichnung der angeklickten Spalte der ListView wird in der String-Variablen
            'HColTextGes zwischengespeichert.
            '-------------------------------------------------------------------------------
            HColTextGes = ListViewAnzeige.Columns.Item(e.Column).Text

            'Von der Bezeichnung der angeklickten Spalte der Listview wird ein evtl. Pfeil
            'entfernt, die neue Bezeichnung wird in der String-Variablen HColTextOhneSortPfeil 
            'zwischengespeichert.
            '-----------------------------------------------------------------------------------
            HColTextOhneSortPfeil = Microsoft.VisualBasic.Left(HColTextGes, Len(HColTextGes) - 1)

            'Die Bezeichnung der angeklickten Spalte wird daraufhin überprüft, ob in der letzten 
            'Stelle bereits ein Pfeil vorhanden ist. Ist dies der Fall, wird der Wert der Variablen
            'HColZeichenRechts entsprechend mit einem der beiden Pfeilzeichen "↑" oder "↓" belegt.
            '---------------------------------------------------------------------------------------
            HColZeichenRechts = Microsoft.VisualBasic.Right(HColTextGes, 1)

            'Je nachdem in welcher Spalte der Listview auf den Spaltenkopf geklickt wurde,
            'wird der Bezeichnungstext entsprechend modifiziert und die Ausgabe danach
            'automatisch sortiert.
            '----------------------------------------------------------------------------------


10:
            ' HColTextOhneSortPfeil always drops the last character, whether or not it is an
            ' arrow, so it is used only in the two arrow branches. An empty header text would give
            ' Left a length of -1. Left raises an exception for a negative length, which sends
            ' control to the Catch below.
            Select Case e.Column
                'Beginn der Select-Case-Anweisung
                '---------------------------------
                Case 1
                    ' Only the last character of the header decides the branch. The HPfeilSortAb
                    ' branch and the no-arrow branch set the same code and the same arrow, so the
                    ' cycle has two states, not three.
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 19
                            ' Assigning ListViewItemSorter sorts the items at once, so HSortSpalte
                            ' must already hold the new code when this line runs. A new instance
                            ' is assigned on every click, even when a sorter is already set.
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        ' Same code and arrow as the no-arrow case. The stripped text is used here
                        ' so the old arrow is replaced rather than stacked behind the new one.
                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 11
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        ' No arrow yet, so the arrow is appended to the full header text. Using
                        ' HColTextOhneSortPfeil here would cut off a real letter: a header "Datum"
                        ' would become "Datu" plus the arrow instead of "Datum" plus the arrow.
                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 11
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
20:

                ' Columns 2 to 9 follow the pattern of column 1. With an ascending arrow present
                ' the codes run 20 to 27. Otherwise they are 12, 0, 13, 14, 15, 16, 17 and 18 in
                ' column order.
                Case 2
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 20
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 12
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 12
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
30:

                ' Column 3 is the one column whose no-arrow and HPfeilSortAb code is 0 rather than
                ' a value in the 11 to 18 run.
                Case 3
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 21
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 0
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 0
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
40:

                Case 4
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 22
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 13
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 13
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
50:

                Case 5
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 23
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 14
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 14
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
60:

                Case 6
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 24
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 15
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 15
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
70:

                Case 7
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 25
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 16
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 16
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
80:

                Case 8
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 26
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 17
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 17
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
90:

                Case 9
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 27
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 18
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 18
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select
100:


                ' Column 10 uses 28 when an ascending arrow is present and 29 in both other
                ' branches. Both of its codes lie above the run of columns 1 to 9.
                Case 10
                    Select Case HColZeichenRechts

                        Case HPfeilSortAuf
                            'Problemsituation:
                            'Es wurde bereits auf den Spaltenkopf geklickt, und es wurde abwärts nach dem aktuell 
                            'geklickten Kriterium sortiert. Damit wird der Kreis nun geschlossen, in gleicher 
                            'Reihenfolge aufwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------
                            HSortSpalte = 28
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb

                        Case HPfeilSortAb
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, und es wurde anhand des aktuell geklickten
                            'Kriteriums abwärts sortiert.
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 29
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf

                        Case Else
                            'Problemsituation:
                            'Es wurde auf den Spaltenkopf geklickt, in dieser Ausgabe wurde aber noch 
                            'nicht nach aktuell geklickter Spalte sortiert. 
                            'Lösung:
                            'Die Listview wird anhand der aktuellen Spalte, nach dieser aufwärts sortiert.
                            '-----------------------------------------------------------------------------

                            HSortSpalte = 29
                            Me.ListViewAnzeige.ListViewItemSorter = _
                            New CompareByColumnA

                            'Der Bezeichnungstext der angeklickten Spalte der Listview wird um einen Pfeil nach unten ergänzt.
                            '---------------------------------------------------------------------------------------------------
                            HColTextGes = HColTextGes & HPfeilSortAuf

                    End Select

                ' Column 0 and any index above 10 return straight out of the Try. The header
                ' cleanup below is skipped, so neither the headers nor the current order change.
                Case Else

                    Return

            End Select
140:
            'Das Ende der Select-Case-Anweisung ist erreicht.
            '------------------------------------------------

            'Die Bezeichnungstexte der restlichen Spaltenköpfe der Listview, die nicht angeklickt wurden,
            'werden durchlaufen und um etwaige Sortierpfeile bereinigt.
            '-----------------------------------------------------------------------------------------------

            For Z1 = 0 To Me.ListViewAnzeige.Columns.Count - 1
                ' Every header loses its trailing arrow here, the clicked one included. The
                ' clicked header gets HColTextGes only after this loop; reversing the order would
                ' strip the arrow that was just chosen.
                HSortSpalte1 = Me.ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Microsoft.VisualBasic.Right(HSortSpalte1, 1)
                ' Only the last character is compared. A header whose own text ends in one of the
                ' two arrow characters would lose that character as well.
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    HSortSpalte1 = Microsoft.VisualBasic.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    Me.ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next

            'Die Ausgabe wird automatisch gemäß dem eben angeklickten Kriterium sortiert, die 
            'Bezeichnung des eben angeklickten Spaltenkopfes wird modifiziert.
            '-----------------------------------------------------------------------------------
            Me.ListViewAnzeige.Columns(e.Column).Text = HColTextGes


        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed before the failure (4, 10, 20 …
            ' 140), not a source line. The labels must stay plain numbers for this to report
            ' anything.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeige.ColumnClick !" & _
             Chr(13) & Chr(10) & "Fehlerzeile = " & Err.Erl
            ' The message is shown first, then FileClose closes every file opened with FileOpen,
            ' then End stops the whole application at once. An exception anywhere in the sorting
            ' therefore ends the program instead of leaving a half-changed header.
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub ListViewAnzeige_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewAnzeige.KeyDown
        ' Only the Delete key is acted on; every other key is left to the ListView's own handling.
        If e.KeyCode = Keys.Delete Then
            SubAuslLoe()
        End If
    End Sub

    Private Sub LblAuslAlleHausHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAuslAlleHausHilfe.Click

        Hilfe = "Die Anzeige zeigt alle Zahlungen für Auslagen im markierten Haus."
        ' PointToScreen turns the offset of 400 and 20 pixels from the radio's top-left corner
        ' into screen coordinates, so the popup stays beside the radio wherever the form has been
        ' moved. Hilfe is overwritten on every click, so the text never carries over from another
        ' label.
        Help.ShowPopup(Me, Hilfe, RadioAuslAlleHaus.PointToScreen(New Point(400, 20)))

    End Sub
    Private Sub LblAuslEinMieterHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAuslEinMieterHilfe.Click

        Hilfe = "Die Anzeige zeigt alle Zahlungen für Auslagen des markierten Mieters."
        Help.ShowPopup(Me, Hilfe, RadioAuslEineEht.PointToScreen(New Point(400, 20)))

    End Sub
    Private Sub LblAuslAbMoBisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAuslAbMoBisHilfe.Click

        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern,"
        Hilfe = Hilfe & vbNewLine & "wenn diese Zeile markiert ist."
        ' Same popup text as the date-range help, placed 100 pixels right of and 20 below the
        ' corner of the to-month picker instead of the radio.
        Help.ShowPopup(Me, Hilfe, DTPAuslAbMoBis.PointToScreen(New Point(100, 20)))

    End Sub
    Private Sub LblAuslDatumBisHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblAuslDatumBisHilfe.Click

        Hilfe = "Die Voreinstellungen für den von-bis-Zeitraum können Sie ändern,"
        Hilfe = Hilfe & vbNewLine & "wenn diese Zeile markiert ist."
        Help.ShowPopup(Me, Hilfe, DTPAuslDatumBis.PointToScreen(New Point(100, 20)))

    End Sub

    ''' <summary>
    ''' Each of the four period pickers clears the list on any change. The rows shown therefore
    ''' never belong to a period other than the one displayed. They return only through the refresh
    ''' buttons, the period radios or a click on the unit list.
    ''' </summary>
    Private Sub DTPAuslAbMoBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPAuslAbMoBis.TextChanged
        'Wenn ein neuer Zeitraum eingegeben ist, wird automatsch die Anzeige geleert.
        '-----------------------------------------------------------------------(NEU HAUS2000)
        ListViewAnzeige.Items.Clear()

    End Sub

    Private Sub DTPAuslAbMoVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPAuslAbMoVon.TextChanged
        'Wenn ein neuer Zeitraum eingegeben ist, wird automatsch die Anzeige geleert.
        '-----------------------------------------------------------------------(NEU HAUS2000)
        ListViewAnzeige.Items.Clear()

    End Sub

    Private Sub DTPAuslDatumBis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPAuslDatumBis.TextChanged
        'Wenn ein neuer Zeitraum eingegeben ist, wird automatsch die Anzeige geleert.
        '-----------------------------------------------------------------------(NEU HAUS2000)
        ListViewAnzeige.Items.Clear()

    End Sub

    Private Sub DTPAuslDatumVon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPAuslDatumVon.TextChanged
        'Wenn ein neuer Zeitraum eingegeben ist, wird automatsch die Anzeige geleert.
        '-----------------------------------------------------------------------(NEU HAUS2000)
        ListViewAnzeige.Items.Clear()

    End Sub

    Private Sub ButtonAuslAbMoAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAuslAbMoAnzNeu.Click

        ' Setting Checked to True on an unchecked radio raises CheckedChanged, and that handler
        ' builds the list. When the radio is already checked, setting it again raises nothing, so
        ' the list is built directly. Either way it is built once per click.
        If RadioAuslAbMo.Checked <> True Then

            RadioAuslAbMo.Checked = True

        Else

            SubListViewAufbauStart()

        End If

    End Sub
    Private Sub ButtonAuslDatumAnzNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAuslDatumAnzNeu.Click

        ' Same rule as the month-range button: build the list through CheckedChanged when the
        ' radio changes, directly when it is already checked.
        If RadioAuslDatum.Checked <> True Then

            RadioAuslDatum.Checked = True

        Else

            SubListViewAufbauStart()

        End If


    End Sub
    Private Sub RadioAuslDatum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslDatum.CheckedChanged
        'Die Anzeige in der ListView wird aufgebaut.
        '-----------------------------------------------------------------------------------------------
        If RadioAuslDatum.Checked Then
            ' CheckedChanged also fires on the radio that loses its check. This test keeps a
            ' switch between the two period radios from building the list twice.
            Call SubListViewAufbauStart()
        End If

    End Sub
    Private Sub RadioAuslAbMo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAbMo.CheckedChanged
        'Die Anzeige in der ListView wird aufgebaut.
        '-----------------------------------------------------------------------------------------------
        If RadioAuslAbMo.Checked Then
            ' Only the radio that has just become checked builds the list; the one losing its
            ' check does nothing.
            Call SubListViewAufbauStart()
        End If

    End Sub
    Private Sub MnuAusEinzE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAusEinzE.Click

        ' FileClose closes every file opened with FileOpen before this form closes, so no file
        ' handle from this screen is still open when the next screen starts.
        FileClose()
        Me.Close()
        H5PEinzE.Show()

    End Sub

    Private Sub MnuAbrWPla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuAbrWPla.Click

        ' Same order as the other menu switch: files closed, this form closed, then the next
        ' screen shown.
        FileClose()
        Me.Close()
        H5PWPla1.Show()


    End Sub

    Private Sub ButtonAuslAbMoAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAuslAbMoAnzNeu.MouseEnter

        ' Hover colors are read from labels on Haus6Start each time, so changing those two labels
        ' recolors every control on this form.
        ButtonAuslAbMoAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonAuslAbMoAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAuslAbMoAnzNeu.MouseLeave

        ButtonAuslAbMoAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub ButtonAuslDatumAnzNeu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAuslDatumAnzNeu.MouseEnter

        ButtonAuslDatumAnzNeu.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub ButtonAuslDatumAnzNeu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonAuslDatumAnzNeu.MouseLeave

        ButtonAuslDatumAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    ''' <summary>
    ''' RadioAuslAbMo is highlighted both on focus Enter and on MouseEnter, and reset by both Leave
    ''' and MouseLeave. Moving the mouse away removes the highlight even while the radio keeps the
    ''' focus.
    ''' </summary>
    Private Sub RadioAuslAbMo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAbMo.Enter

        RadioAuslAbMo.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    ''' <summary>
    ''' Focus Leave restores the normal color, so a radio left by keyboard returns to normal even
    ''' without a mouse move.
    ''' </summary>
    Private Sub RadioAuslAlleHaus_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAlleHaus.Leave
        RadioAuslAlleHaus.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub RadioAuslAlleHaus_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAlleHaus.MouseEnter

        RadioAuslAlleHaus.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub RadioAuslDatum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslDatum.Leave

        RadioAuslDatum.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub RadioAuslDatum_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslDatum.MouseEnter

        RadioAuslDatum.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub RadioAuslEinMieter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslEineEht.Leave

        RadioAuslEineEht.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub RadioAuslEinMieter_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslEineEht.MouseEnter

        RadioAuslEineEht.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub
    Private Sub RadioAuslAbMo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAbMo.Leave
        RadioAuslAbMo.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub RadioAuslAbMo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAbMo.MouseEnter

        RadioAuslAbMo.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub RadioAuslAbMo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAbMo.MouseLeave
        RadioAuslAbMo.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioAuslAlleHaus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslAlleHaus.MouseLeave
        RadioAuslAlleHaus.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioAuslDatum_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslDatum.MouseLeave
        RadioAuslDatum.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub RadioAuslEinMieter_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAuslEineEht.MouseLeave
        RadioAuslEineEht.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub


    Private Sub LblAlleHausHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslAlleHausHilfe.MouseEnter

        LblAuslAlleHausHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub LblAuslAbMoBisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslAbMoBisHilfe.MouseEnter
        LblAuslAbMoBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor


    End Sub

    Private Sub LblAuslEinMieterHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslEinMieterHilfe.MouseEnter

        LblAuslEinMieterHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub LblAuslAlleHausHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslAlleHausHilfe.MouseLeave

        LblAuslAlleHausHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub

    Private Sub LblAuslAbMoBisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslAbMoBisHilfe.MouseLeave
        LblAuslAbMoBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor


    End Sub

    Private Sub LblAuslDatumBisHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslDatumBisHilfe.MouseEnter
        LblAuslDatumBisHilfe.BackColor = Haus6Start.LblColorEnter.BackColor

    End Sub

    Private Sub LblAuslDatumBisHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslDatumBisHilfe.MouseLeave
        LblAuslDatumBisHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub LblAuslEinMieterHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblAuslEinMieterHilfe.MouseLeave

        LblAuslEinMieterHilfe.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub ListViewEhtNr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEhtNr.Click

        'Die Listview der EhtNr wird auf normale Größe zurückgestellt. 
        'Der Inhalt der ListView passt sich an die Erfordernisse an.
        '------------------------------------------------------------

23:
        Try

            ' Each click toggles the unit list between its full and its small height. The full
            ' height is compared exactly, so any other height, such as one set by a layout change,
            ' is taken as small.
            If ListViewEhtNr.Height = HListViewEhtNrHoeheVoll Then
                ListViewEhtNr.Height = HListViewEhtNrHoeheKlein

                'Der selektierte Eintrag wird ermittelt und zwischengespeichert.
                'Der Ausschnitt der Listview wird so verschoben, dass der selektierte
                'Eintrag voll sichtbar ist.
                '----------------------------------------------------------------
                If ListViewEhtNr.SelectedIndices.Count > 0 Then
                HListViewEhtNrIndex = ListViewEhtNr.SelectedIndices(0)
                ' Only a non-negative index is scrolled to.
                If Not HListViewEhtNrIndex < 0 Then
                    ' EnsureVisible scrolls the shrunken list so the chosen unit stays in sight
                    ' rather than disappearing above or below the smaller window.
                    ListViewEhtNr.Items(HListViewEhtNrIndex).EnsureVisible()
                End If
                End If

                ' Brought to the front in both states, so the list is drawn over neighboring
                ' controls and is not hidden behind them.
                ListViewEhtNr.BringToFront()

            Else
                ' The list expands only when it holds more entries than HListViewEhtNrMaxAnz.
                ' Example: with a limit of 5, a list of 8 units expands, while a list of 5 or
                ' fewer stays small because all entries already fit.
                If ListViewEhtNr.Items.Count > HListViewEhtNrMaxAnz Then
                    ListViewEhtNr.Height = HListViewEhtNrHoeheVoll
                    ListViewEhtNr.BringToFront()
                End If

            End If

            ' When the single-unit radio is already checked, setting Checked again raises no
            ' CheckedChanged, so the list is rebuilt directly. This lets each click on another
            ' unit refresh the display.
            If RadioAuslEineEht.Checked <> True Then

                'Der RadioButton "eine Einheit" wird auf "angeklickt" gesetzt.
                '-------------------------------------------------------------
                RadioAuslEineEht.Checked = True
            Else

                'Die Anzeige in der ListView wird aufgebaut.
                '-------------------------------------------
                SubListViewAufbauStart()

            End If


        Catch ex As Exception
            ' Same Err.Erl report as in the sort handler. Here the labels 23 onward show how far
            ' the click handling got before the failure.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewEhtNr.Click !" & _
             Chr(13) & Chr(10) & "Fehlerzeile = " & _
         Err.Erl
            ' Message, then all FileOpen files closed, then End stops the application; a failure
            ' while resizing or selecting ends the program.
            SubFehlermeldung()
            FileClose()
            End
        End Try

    End Sub
    Private Sub MnuAnzStObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnzStObj.Click

        ' The house number and the caller tag "Ausl" are set before Show, because the called
        ' form's start routine runs when it is shown and may read them at that moment.
        HUebergabeObjNr = H6ObjNr   'Die Haus-Nr wird zur Übergabe an die nachfolgende
        'Routine zwischengespeichert und damit versehen.
        '-----------------------------------------------
        HAufrufObj1Anz = "Ausl"

        ' Show does not block. Disabling this form keeps input away from it while H5PObj1Anz is
        ' open, much as a modal dialog would. The form stays disabled until something else enables
        ' it again.
        Me.Enabled = False

        ' Unlike the two menu switches, this form is neither closed nor are files closed here. It
        ' stays loaded behind the called screen.
        H5PObj1Anz.Show() 'Das Programm H5PObj1Anz wird aufgerufen und angezeigt.
        'Die Startroutine der angesprungenen Klasse wird automatisch ausgeführt.


    End Sub

End Class
