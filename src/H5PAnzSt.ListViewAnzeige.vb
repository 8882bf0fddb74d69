' Sorts the rows of ListViewAnzeige when a column header is clicked, and marks the clicked header
' by appending HPfeilSortAuf or HPfeilSortAb to its text. The last character of the clicked header
' gives its current mark. The checked RadioAnzSt button selects one view block, and the clicked
' column index selects a branch inside it. Each branch writes an index into the shared field
' HSortSpalte, assigns a new CompareByColumnA as the sorter and builds the new header text in
' HColTextGes. A closing loop then removes marks from every header and writes the new text onto
' the clicked one; an exception is reported and then ends the program.
Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler reads e.Column, which is zero-based. It keeps all its working values in fields
    ''' declared outside this method, so HSortSpalte and the header-text fields keep their last
    ''' values until the next click overwrites them. The method never calls Sort directly; rows are
    ''' reordered only because a branch assigns ListViewItemSorter. No view lists column 0, so a
    ''' click on the first header always ends in a Case Else. The sort order and every header are
    ''' then left exactly as they were.
    ''' </summary>
    Private Sub ListViewAnzeige_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewAnzeige.ColumnClick
        ' A single Try covers the whole body. Any exception lands in the Catch at the end,
        ' including one raised while the ListView re-sorts during a sorter assignment, because
        ' that sort runs inside the assignment. The Catch does not return to the form; it ends the
        ' program.
        Try
            '*** Erg. 10.07.2022 ***

6:
            ' The bare numbers such as 6:, 7: and 100: are Visual Basic line labels. At run time
            ' their only effect is to give Err.Erl a value, so the message in the Catch can name
            ' the last labelled stretch reached before a failure. Adding, moving or renumbering a
            ' label changes what that message reports. The full current header text is kept here.
            ' It is the base for the new text whenever the header has no mark yet.
            HColTextGes = ListViewAnzeige.Columns(e.Column).Text
7:
            ' The last character is cut off even when the header carries no mark, so for an
            ' unmarked header such as Ort this yields Or. That value is harmless, because only the
            ' two marked branches use it; the unmarked branch appends to HColTextGes instead. A
            ' header whose text is empty gives a length of -1, which Strings.Left rejects with an
            ' exception. That click therefore goes straight to the Catch.
            HColTextOhneSortPfeil = Strings.Left(HColTextGes, Len(HColTextGes) - 1)
8:
            ' This one character chooses the branch in every view. If it equals HPfeilSortAuf, the
            ' HPfeilSortAuf branch runs. If it equals HPfeilSortAb, the HPfeilSortAb branch runs.
            ' Anything else counts as unmarked. A header whose real text happens to end in one of
            ' the two mark characters is therefore treated as already marked, and its last real
            ' character would be replaced.
            HColZeichenRechts = Strings.Right(HColTextGes, 1)

            '*******************
            '*** Staffelungen ***
            '*******************
100:
            ' Each view is a separate If, not an ElseIf, so every block below is tested in turn.
            ' With exactly one of these buttons checked, only its block assigns a sorter. If no
            ' tested button is checked, nothing is sorted and HColTextGes keeps the clicked
            ' header's current text. The loop at the end still removes marks from every header,
            ' and the clicked header then gets its old text back.
            If RadioAnzStAlleObj.Checked = True Then

                ' In this view only columns 1 to 4 react. The index stored on the first click of a
                ' column equals the column number. The index stored for a click on an
                ' HPfeilSortAuf-marked header is that number plus four: 5, 6, 7 and 8.
                Select Case e.Column
                    ' Worked cycle for column 1, assuming the header starts unmarked. The first
                    ' click takes Case Else: HSortSpalte becomes 1 and HPfeilSortAuf is appended.
                    ' The second click finds HPfeilSortAuf, so HSortSpalte becomes 5 and the mark
                    ' is swapped for HPfeilSortAb. The third click finds HPfeilSortAb, so the
                    ' index returns to 1 with HPfeilSortAuf. After that the column only alternates
                    ' between 1 and 5. It becomes unmarked again only after another column is
                    ' clicked and the closing loop removes its mark.
                    Case 1
                        'EKNr
                        Select Case HColZeichenRechts
                            ' The stripped text is joined with HPfeilSortAb, so the mark is
                            ' swapped and the text is not lengthened. All three branches construct
                            ' the same comparer type. Apart from the header text, HSortSpalte is
                            ' the only value they set differently, so the order produced after
                            ' this click depends on index 5 instead of 1.
                            Case HPfeilSortAuf
                                HSortSpalte = 5 'AKTNr
                                ' HSortSpalte must be written before this assignment, because
                                ' assigning ListViewItemSorter makes the ListView sort
                                ' immediately. If the two lines were swapped, the sort would run
                                ' with the index left over from the previous click. A new
                                ' CompareByColumnA is created on every click, so the property
                                ' always receives a different object, even when the index is
                                ' unchanged.
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            ' Reached when the header already ends in HPfeilSortAb. The index goes
                            ' back to the value a first click would store, and the mark becomes
                            ' HPfeilSortAuf again. This branch joins with + while the one above
                            ' uses &; both branches here join only string values.
                            Case HPfeilSortAb
                                HSortSpalte = 1 'EKNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            ' Unmarked header: the mark is appended to the full text, not the
                            ' stripped one, because the last character is a real part of the
                            ' title. Example: Ort becomes Ort followed by HPfeilSortAuf, and a
                            ' later HPfeilSortAuf click finds Ort as the stripped text.
                            Case Else
                                HSortSpalte = 1
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
120:
                    ' Same three-branch pattern as column 1, with index 2 for a first or
                    ' HPfeilSortAb click and 6 for an HPfeilSortAuf click. Every branch of every
                    ' view follows this shape; only the two numbers change, so extending a view
                    ' means adding a Case with its own pair.
                    Case 2
                        'Eigentümer
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 6 'Ort
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 2 'Eigentümer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 2
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 3 alternates between 3 and 7. Index 7 is also the index stored on a
                    ' first click of column 4 in some other views. Nothing here reserves an index
                    ' for one column, so two columns may share an index across views.
                    Case 3
                        'AB
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 7 'bis
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 3 'AB
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 3
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 4 uses 4 and 8, the last pair in this view; columns beyond 4 are not
                    ' handled here.
                    Case 4
                        'bis 
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 8 'Kto-Nr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 4 'bis
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 4
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Any other column, 0 or 5 and above, leaves the handler here. This happens
                    ' before the closing loop, so no header loses or gains a mark and the previous
                    ' sorter stays in effect. The later view blocks are skipped too, even if one
                    ' of them would handle this column.
                    Case Else
                        Exit Sub
                End Select
            End If

            '********************
            '*** Staffelungen ***
200:
            ' Bank-account view with six sortable columns. From column 3 onward the first-click
            ' index is 2 × column + 4 and the other index is one higher. Columns 1 and 2 have
            ' their own numbers.
            If RadioAnzStBankkonten.Checked = True Then

                Select Case e.Column
                    ' Column 1 stores 0 on a first or HPfeilSortAb click and 8 on an HPfeilSortAuf
                    ' click. The stored index is therefore not the clicked column number; it is
                    ' whatever number this table assigns.
                    Case 1
                        'Kto-Nr
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 8 'Anrede/BKName
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'Kto-Nr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 2 uses 9 for a first or HPfeilSortAb click and 7 for an HPfeilSortAuf
                    ' click. Here the second index is lower than the first, unlike the later
                    ' columns of this view.
                    Case 2
                        'Anrede/BKName
210:
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 7 'SollMiete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 9 'Anrede/BKName
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 9
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
220:
                    ' Column 3: 2 × 3 + 4 = 10 on a first or HPfeilSortAb click, and 11 on an
                    ' HPfeilSortAuf click.
                    Case 3
230:
                        'SollMiete
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 11 'MV-Nr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 10 'SollMiete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 10
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
320:
                    ' Column 4: 12 on a first or HPfeilSortAb click, and 13 on an HPfeilSortAuf
                    ' click, following 2 × 4 + 4.
                    Case 4
330:
                        'MV-Nr
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 13 'MV-Name
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 12 'MV-Nr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 12
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
420:

                    ' Column 5: 14 and 15, following the same formula, 2 × 5 + 4.
                    Case 5
430:
                        'MV-Name
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 15 'Kto-Inh
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 14 'MV-Name
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 14
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
440:
                    ' Column 6: 16 and 17, the highest indices this view stores.
                    Case 6
450:
                        'Kto-Inh
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 17 'Kto-Inh
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 16 'Kto-Inh
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 16
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 7 and above exit before the mark handling, leaving
                    ' every header and the current order unchanged.
                    Case Else
                        Exit Sub
                End Select
            End If

            '***************************
            '*** Staffelungen        ***
            '*** RadioAnzStLeerstand ***
            '***************************
600:
            ' View selected by RadioAnzStLeerstand with columns 1 to 5. The index pairs follow no
            ' formula: 8/9, 0/11, 13/14, 6/10 and 7/12, where the first number is stored on a
            ' first or HPfeilSortAb click and the second on an HPfeilSortAuf click.
            If RadioAnzStLeerstand.Checked = True Then

                Select Case e.Column
                    ' Column 1: a first click stores 8, not 1. An HPfeilSortAuf click stores 9,
                    ' and an HPfeilSortAb click returns to 8.
                    Case 1
                        '*** Mieterkz
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 9 'zuletztGekuendigtAm
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
620:
                            Case HPfeilSortAb
                                HSortSpalte = 8 'Mieterkz
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 8
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
630:
                    ' Column 2 stores 0 on a first or HPfeilSortAb click and 11 on an
                    ' HPfeilSortAuf click. In this view index 0 belongs to the second column.
                    Case 2
                        '*** Summe_Mietrückstand
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 11 'AnmerkMieterDat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'Summe_Mietrückstand
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 3: 13 on a first or HPfeilSortAb click, and 14 on an HPfeilSortAuf
                    ' click.
                    Case 3
                        '*** AnmerkMieterDat
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 14 'RBPers_Tel
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 13 'AnmerkMieterDat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 13
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 4: 6 on a first or HPfeilSortAb click, and 10 on an HPfeilSortAuf
                    ' click. The two indices are four apart.
                    Case 4
640:
                        '*** Anw_Monat
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 10 'Mieteranzahl
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 6 'Anw_Monat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 6
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 5: 7 on a first or HPfeilSortAb click, and 12 on an HPfeilSortAuf
                    ' click.
                    Case 5
650:
                        '*** Mieteranzahl
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 12 'ObjNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 7 'Mieteranzahl
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 7
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 6 and above exit here without touching any header.
                    Case Else
                        Exit Sub
                End Select
            End If

700:
            ' View selected by RadioAnzStAnwesenheitKurz with columns 1 to 5. The pairs are 0/10,
            ' 7/11, 12/13, 8/14 and 9/15, first-click index first.
            If RadioAnzStAnwesenheitKurz.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 10 on an HPfeilSortAuf
                    ' click.
                    Case 1
                        'Schl_Nr
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 10 'Name
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'Schl_Nr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 2: 7 on a first or HPfeilSortAb click, and 11 on an HPfeilSortAuf
                    ' click.
                    Case 2
                        'Name
710:
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 11 'Schl_Anzahl
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 7 'Name
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 7
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 3: 12 and 13, the only adjacent pair in this view.
                    Case 3
720:
                        'Schl_Anzahl
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 13 'Schl_AnzahlInv
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 12 'Schl_Anzahl
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 12
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 4: 8 on a first or HPfeilSortAb click, and 14 on an HPfeilSortAuf
                    ' click.
                    Case 4
730:
                        'Schl_AnzahlInv
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 14 'Schl_Text
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 8 'Schl_AnzahlInv 
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 8
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 5: 9 on a first or HPfeilSortAb click, and 15 on an HPfeilSortAuf
                    ' click.
                    Case 5
740:
                        'Schl_Text
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 15 'Name 
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 9 'Schl_Text
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 9
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 6 and above leave the handler unchanged.
                    Case Else
                        Exit Sub
                End Select
            End If

            '*********************************
            '*** Staffelungen              ***
            '*** RadioAnzStAnwesenheitLang ***
            '*********************************
800:
            ' View selected by RadioAnzStAnwesenheitLang with columns 1 to 6. Column 1 uses 0/8.
            ' Columns 2 to 6 store 2 × column + 5 on a first or HPfeilSortAb click and one more on
            ' an HPfeilSortAuf click.
            If RadioAnzStAnwesenheitLang.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 8 on an HPfeilSortAuf
                    ' click.
                    Case 1
                        'Schl_Nummer
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 8 'AnwDat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'Schl_Nummer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 2: 2 × 2 + 5 = 9, and 10 after an HPfeilSortAuf click.
                    Case 2
                        '*** AnwDat
820:
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 10 'AnwZwangsraeumung
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 9 'AnwDat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 9
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 3: 11 and 12.
                    Case 3
                        '*** AnwZwangsraeumung
830:
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 12 'Schl_Nummer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 11 'AnwZwangsraeumung
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 11
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 4: 13 and 14.
                    Case 4
                        '*** AnwDatRückgabeSchl
840:
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 14 'AnwMK
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 13 'AnwDatRückgabeSchl
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 13
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 5: 15 and 16.
                    Case 5
850:
                        '*** AnwMK
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 16 'AnwName2
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 15 'AnwMK
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 15
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
860:
                    ' Column 6: 17 and 18, the highest pair in this view.
                    Case 6
                        'AnwName2
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 18 'HRaumNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 17 'AnwName2
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 17
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 7 and above exit without changes.
                    Case Else
                        Exit Sub
                End Select
            End If

            '************************
            '*** Staffelungen      ***
            '*** RadioAnzStEigentuemer***
            '************************
900:
            ' View selected by RadioAnzStEigentuemerKurz with columns 1 to 4. Column 1 uses 0/5.
            ' Columns 2 to 4 store 2 × column + 2 on a first or HPfeilSortAb click and one more on
            ' an HPfeilSortAuf click.
            If RadioAnzStEigentuemerKurz.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 5 on an HPfeilSortAuf
                    ' click.
                    Case 1
                        'AKTNr
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 5 'Adresse
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'AKTNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
920:
                    ' Column 2: 2 × 2 + 2 = 6, and 7 after an HPfeilSortAuf click.
                    Case 2
                        'Adresse
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 7 'Anrede_Eigentümer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 6 'Adresse
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 6
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
930:
                    ' Column 3: 8 and 9.
                    Case 3
                        'Anrede_Eigentümer
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 9 'Ort
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 8 'Anrede_Eigentümer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 8
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
940:
                    ' Column 4: 10 and 11.
                    Case 4
                        '*** Ort
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 11 'GBuchArt/Anz
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 10 'Ort
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 10
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 5 and above exit without changes.
                    Case Else
                        Exit Sub
                End Select
            End If

            '*** RadioAnzStEigentuemerLang
1000:
            ' View selected by RadioAnzStEigentuemerLang with columns 1 to 5. Column 1 uses 0/6.
            ' Columns 2 to 5 store 2 × column + 3 and one more, so each index sits one above the
            ' matching index in the view before.
            If RadioAnzStEigentuemerLang.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 6 on an HPfeilSortAuf
                    ' click.
                    Case 1
                        'AKTNr
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 6 'Adresse
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'AKTNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1020:
                    ' Column 2: 2 × 2 + 3 = 7, and 8 after an HPfeilSortAuf click.
                    Case 2
                        '*** Adresse
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 8 'Anrede_Eigentümer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
1022:
                            Case HPfeilSortAb
                                HSortSpalte = 7 'Adresse
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 7
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1030:
                    ' Column 3: 9 and 10.
                    Case 3
                        'Anrede_Eigentümer
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 10 'Ort/Postfach
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 9 'ANrede_Eigentümer
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 9
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1040:
                    ' Column 4: 11 and 12.
                    Case 4
                        '*** Ort/Postfach
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 12 'GBuchArt/Anz
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 11 'Ort/Postfach
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 11
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1050:
                    ' Column 5: 13 and 14.
                    Case 5
                        'GBuchArt/Anz
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 14 'MV
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 13 'GBuchArt/Anz
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 13
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 6 and above exit without changes.
                    Case Else
                        Exit Sub
                End Select
            End If

            '***************************
            '*** Staffelungen        ***
            '*** RadioAnzStMieterBetr    ***
            '***************************
1200:
            ' View selected by RadioAnzStMieterBetr with columns 1 to 8. For every column the
            ' HPfeilSortAuf index is column + 15. The first-click index is 0 for column 1 and
            ' column + 7 for columns 2 to 8, so a first click on column 8 stores 15 and the next
            ' click stores 23.
            If RadioAnzStMieterBetr.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 1 + 15 = 16 on an
                    ' HPfeilSortAuf click.
                    Case 1
                        'Betr_Monat
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 16 'BetrDat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'Betr_Monat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1220:
                    ' Column 2: 2 + 7 = 9, and 2 + 15 = 17.
                    Case 2
                        'BetrDat
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 17 'BetrBetrag
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 9 'BetrDat
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 9
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1230:
                    ' Column 3: 10 and 18.
                    Case 3
                        'BetrBetrag
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 18 'BetrText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 10 'BetrBetrag
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 10
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1240:
                    ' Column 4: 11 and 19.
                    Case 4
                        'BetrText
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 19 'NKText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 11 'BetrText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 11
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1250:
                    ' Column 5: 12 and 20.
                    Case 5
                        'NKText
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 20 'HeizkText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 12 'NKText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 12
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1260:
                    ' Column 6: 13 and 21.
                    Case 6
                        'HeizkText
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 21 'NKBuchDatum
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 13 'HeizkText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 13
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1270:
                    ' Column 7: 14 and 22.
                    Case 7
                        'NKBuchDatum
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 22 'HeizkBuchDatum
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 14 'NKBuchDatum
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 14
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1280:
                    ' Column 8: 15 and 23, the highest indices stored by any view.
                    Case 8
                        '*** HNKText
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 23 'Miete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 15 'HNKText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 15
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 9 and above exit without changes.
                    Case Else
                        Exit Sub
                End Select
            End If

            '*********************************
            '*** Staffelungen              ***
            '*** RadioAnzStMieterStaMieten ***
            '*********************************
1300:
            ' View selected by RadioAnzStMieterStaMieten with columns 1 to 7. The HPfeilSortAuf
            ' index is column + 13 throughout. The first-click index is 0 for column 1 and column
            ' + 6 for columns 2 to 7.
            If RadioAnzStMieterStaMieten.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 14 on an HPfeilSortAuf
                    ' click.
                    Case 1
                        '*** HNKText
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 14 'SollMiete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'HNKText
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1320:
                    ' Column 2: 2 + 6 = 8, and 2 + 13 = 15.
                    Case 2
                        '*** SollMiete
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 15 'Mieter/Zeile2
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 8 'SollMiete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 8
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1330:
                    ' Column 3: 9 and 16.
                    Case 3
                        '*** Mieter/Zeile2
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 16 'BKName
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 9 'Mieter/Zeile2
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 9
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1340:
                    ' Column 4: 10 and 17.
                    Case 4
                        '*** BKName
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 17 'Nebenkosten
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 10 'BKName
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 10
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1350:
                    ' Column 5: 11 and 18.
                    Case 5
                        '*** Nebenkosten
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 18 'Gesamt
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 11 'Nebenkosten
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 11
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
1360:
                    ' Column 6: 12 and 19.
                    Case 6
                        '*** Gesamt
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 19 'Einheit
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 12 'Gesamt
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 12
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 7: 13 and 20.
                    Case 7
                        '*** Einheit
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 20 'IBAN
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 13 'IBAN
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 13
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0 and columns 8 and above exit without changes.
                    Case Else
                        Exit Sub
                End Select
            End If

            '************************
            '*** Staffelungen     ***
            '*** RadioAnzStMieter ***
            '************************
1400:
            ' This one block serves two radio buttons. Or evaluates both operands and enters when
            ' either button is checked. The handled columns are 1 to 5 and 15, so a click on any
            ' of columns 6 to 14 reaches Case Else and exits. For columns 1 to 5 the HPfeilSortAuf
            ' index is column + 8.
            If RadioAnzStMieterAkt.Checked = True Or RadioAnzStMieterAlle.Checked = True Then

                Select Case e.Column
                    ' Column 1: 0 on a first or HPfeilSortAb click, and 9 on an HPfeilSortAuf
                    ' click.
                    Case 1
                        'Mieterkz
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 9 'zuletztGekuendigtAm
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 0 'Mieterkz
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 0
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 2: 6 on a first or HPfeilSortAb click, and 10 on an HPfeilSortAuf
                    ' click.
                    Case 2
                        '*** Bewohner
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 10 'AKTNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 6 'Bewohner
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 6
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 3: 14 on a first or HPfeilSortAb click, and 11 on an HPfeilSortAuf
                    ' click. The second index is lower than the first here.
                    Case 3
                        '*** AKTNr
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 11 '(Betr_Betrag)
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 14 'AKTNr
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 14
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 4: 7 on a first or HPfeilSortAb click, and 12 on an HPfeilSortAuf
                    ' click.
                    Case 4
                        '*** (Betr_Betrag)
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 12 'GesamtMiete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 7 '(Betr_Betrag)
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 7
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 5: 8 on a first or HPfeilSortAb click, and 13 on an HPfeilSortAuf
                    ' click.
                    Case 5
                        '*** GesamtMiete
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 13 'Gesamt
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 8 'GesamtMiete
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 8
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 15: 16 on a first or HPfeilSortAb click, and 17 on an HPfeilSortAuf
                    ' click.
                    Case 15
                        '*** Gesamt
                        Select Case HColZeichenRechts
                            Case HPfeilSortAuf
                                HSortSpalte = 17 'Einheit
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                            Case HPfeilSortAb
                                HSortSpalte = 16 'Gesamt
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextOhneSortPfeil + HPfeilSortAuf
                            Case Else
                                HSortSpalte = 16
                                ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
                                HColTextGes = HColTextGes + HPfeilSortAuf
                        End Select
                    ' Column 0, columns 6 to 14 and columns above 15 exit without changes.
                    Case Else
                        Exit Sub
                End Select
            End If

            '*********************************************
            '*** Die Pfeile in allen Spalten entfernen
            '*********************************************

1600:
            ' Every header, the clicked one included, loses a trailing mark before the new text is
            ' written. Keeping this order lets only one column show a mark. Example: column 2
            ' shows HPfeilSortAuf and column 3 is clicked. The loop strips column 2, then the
            ' write after the loop gives column 3 its own mark. Writing first would let the loop
            ' strip the new mark straight away.
            For Z1 = 0 To ListViewAnzeige.Columns.Count - 1
                HSortSpalte1 = ListViewAnzeige.Columns(Z1).Text
                HSortSpalte2 = Strings.Right(HSortSpalte1, 1)
                ' The two characters tested here are the same ones the Select Case blocks test. A
                ' header whose real text ends in either character loses that character on any
                ' column click.
                If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                    ' A character has just matched, so the length is at least 1 and the cut length
                    ' is never negative here, unlike the cut at the start of the handler. Only one
                    ' trailing character is removed per header.
                    HSortSpalte1 = Strings.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                    ListViewAnzeige.Columns(Z1).Text = HSortSpalte1
                End If
            Next Z1

            '*** Pfeilzeichen an den Spaltentitel anhängen
1620:
            ' This is the only place the clicked header's text changes. The mark shown and the
            ' index in HSortSpalte come from the same branch, so they stay consistent as long as
            ' every new branch sets both.
            ListViewAnzeige.Columns(e.Column).Text = HColTextGes

        Catch ex As Exception
            ' Err.Erl returns the last numeric label passed before the exception, and CStr turns
            ' it into text for the message. The message is built in HSubFehlerText1 before
            ' SubFehlermeldung is called.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ListViewAnzeige.ColumnClick !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            ' FileClose without arguments closes every file opened through the Visual Basic file
            ' functions. The End statement on the next line then stops the whole application at
            ' once, so no code after this handler runs.
            FileClose()
            End
        End Try
    End Sub

End Class
