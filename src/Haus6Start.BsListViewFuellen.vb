' Fills two list views one row per call from shared fields, and copies the fonts held by two
' labels onto the form's menus and controls. Each filler reads the current record from shared
' variables such as H6AnwNr, the HAnwName fields, H6ObjNr and the HObj fields, so the caller must
' set those before each call. Besides the visible values, each row carries extra columns: reversed
' numbers, day counts and sort keys built through SubSortAlphaFeldAb. Every routine handles any
' exception the same way: it reports through SubFehlermeldung, closes all open files and ends the
' program.
Partial Friend Class Haus6Start
    Inherits System.Windows.Forms.Form

    Public WithEvents LblAnwNr As System.Windows.Forms.Label
    Public WithEvents LblObjNr As System.Windows.Forms.Label

#Region "Standard-Nebenprogramme"

    ''' <summary>
    ''' Hides the five test controls together; SubBsFelderAkt still sets their fonts whether they
    ''' are visible or not.
    ''' </summary>
    Private Sub SubH6TestFelderFalse()

        LblTestUeb1.Visible = False
        ButtonTestEndeOben.Visible = False
        LblTestUeb2.Visible = False
        LstTestAnzeige.Visible = False
        LblTestBestellung.Visible = False

    End Sub

    ''' <summary>
    ''' Sets HComDia1 to "HF" before showing H5PComDia1; unlike the two font routines below, it does
    ''' not call SubBsFelderAkt afterwards.
    ''' </summary>
    Sub SubBsBackColor()
34:
        Try
            HComDia1 = "HF"
            H5PComDia1.Show()

        Catch ex As Exception

            ' On any exception the routine builds a message naming itself, reports it, closes
            ' every file opened with FileOpen and then End stops the whole process, so no caller
            ' continues.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsBackColor !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose() ' Alle Dateien schließen

            End

        End Try

    End Sub

    Sub SubBsSchriftFelder()
45:
        Try
            HComDia1 = "FE"
            H5PComDia1.Show()
            ' Runs after Show so the label fonts are copied onto the controls once the dialog call
            ' returns.
            SubBsFelderAkt()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsSchriftFelder !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose() ' Alle Dateien schließen

            End

        End Try

    End Sub

    Sub SubBsSchriftMenus()
36:
        Try
            HComDia1 = "ME"
            H5PComDia1.Show()
            SubBsFelderAkt()

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsSchriftMenus !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose() ' Alle Dateien schließen

            End

        End Try

    End Sub

    ''' <summary>
    ''' Menus take the font of LblBsFontMenus and all field controls, including both list views,
    ''' take the font of LblBsFontFelder, so those two labels act as the stored font settings.
    ''' </summary>
    Sub SubBsFelderAkt()
37:
        Try
            MenuStrip1.Font = LblBsFontMenus.Font
            MenuStrip2.Font = LblBsFontMenus.Font

            LblTestUeb1.Font = LblBsFontFelder.Font
            ButtonTestEndeOben.Font = LblBsFontFelder.Font
            LblTestUeb2.Font = LblBsFontFelder.Font
            LstTestAnzeige.Font = LblBsFontFelder.Font
            LblTestBestellung.Font = LblBsFontFelder.Font

            LblUeberschrift.Font = LblBsFontFelder.Font
            LblAnwNr.Font = LblBsFontFelder.Font
            ListViewAnwNr.Font = LblBsFontFelder.Font

            LblObjNr.Font = LblBsFontFelder.Font
            ListViewObjNr.Font = LblBsFontFelder.Font

        Catch ex As Exception

            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsFelderAkt !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()

            FileClose() ' Alle Dateien schließen

            End

        End Try

    End Sub

    Private Sub SubListViewAnwNrFuellen()

630:
        ' The item itself has empty text, so the first column stays blank and the data starts at
        ' the first subitem; each Add fixes a column position, and moving one shifts all later
        ' columns.
        Try
640:        LVItemAnwNr = ListViewAnwNr.Items.Add(CType(vbNullString, String)) ' LVItem = List View Item, neuer Datensatz
650:        HFunAnz1 = H6AnwNr
660:        LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
670:        LVItemAnwNr.SubItems.Add(Trim(HAnwName1) & Space(2) & Trim(HAnwName2) & Space(2) & Trim(HAnwName3) & Space(2) & Trim(HAnwName4))

770:        HFunAnz1 = 100 - H6AnwNr
            ' Stores 100 minus the number, so the order runs opposite to the number column: 7
            ' gives 93 and 12 gives 88.
            LVItemAnwNr.SubItems.Add(FunAnz3N(HFunAnz1))
            ' SubSortAlphaFeldAb works through shared fields, so the input must be set before the
            ' call and the output read right after it.
            HSortAlphaFeldAbVorgabe = Trim(HAnwName1) & Space(2) & Trim(HAnwName2) & Space(2) & Trim(HAnwName3) & Space(2) & Trim(HAnwName4)
            SubSortAlphaFeldAb()
            LVItemAnwNr.SubItems.Add(HSortAlphaFeldAbAusgabe)


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewAnwNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose() ' Alle Dateien schließen
            End

        End Try

    End Sub

    Private Sub SubListViewObjNrFuellen()

600:
        Try
            ' Builds twenty columns in a fixed order; any reader of the subitems relies on these
            ' positions.
            LVItemObjNr = ListViewObjNr.Items.Add(CType(vbNullString, String)) ' LVItem = List View Item, neuer Datensatz
            HFunAnz1 = H6ObjNr
            LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemObjNr.SubItems.Add(Trim(HObjStr))
            LVItemObjNr.SubItems.Add(HObjEM)
            LVItemObjNr.SubItems.Add(HObjlSoll)
            LVItemObjNr.SubItems.Add(HObjlZahl)
            ' Same reversal as for the AnwNr list but from 1000: number 25 gives 975, number 40
            ' gives 960.
            HFunAnz1 = 1000 - H6ObjNr
            LVItemObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
            LVItemObjNr.SubItems.Add(HObjlSich)
            LVItemObjNr.SubItems.Add(HObjlNKAbr)
            ' A valid date becomes its day count since HDate1900; a non-date gets
            ' HZwSortEndeString, so every row keeps the same column count.
            If IsDate(HObjlSoll) = True Then
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlSoll))
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If
            ' Hier die Zahlung
            If IsDate(HObjlZahl) = True Then
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlZahl))
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

            ' Sort key for the street text, read from the shared output field after the call.
            HSortAlphaFeldAbVorgabe = Trim(HObjStr)
            SubSortAlphaFeldAb()
            LVItemObjNr.SubItems.Add(HSortAlphaFeldAbAusgabe)


            If IsDate(HObjlSich) = True Then
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlSich))
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

            If IsDate(HObjlNKAbr) = True Then
                HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HObjlNKAbr))
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

700:        HSortAlphaFeldAbVorgabe = Trim(HObjEM)
            SubSortAlphaFeldAb()
            LVItemObjNr.SubItems.Add(HSortAlphaFeldAbAusgabe)

720:        If IsDate(HObjlSoll) = True Then
                ' Counts days from the date up to HDate2100, so later dates give smaller numbers:
                ' five days before it gives 5, thirty days before gives 30.
                HNumI = DateDiff(DateInterval.Day, CDate(HObjlSoll), HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

730:        If IsDate(HObjlZahl) = True Then
                HNumI = DateDiff(DateInterval.Day, CDate(HObjlZahl), HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

740:        If IsDate(HObjlSich) = True Then
                HNumI = DateDiff(DateInterval.Day, CDate(HObjlSich), HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

            If IsDate(HObjlNKAbr) = True Then
                HNumI = DateDiff(DateInterval.Day, CDate(HObjlNKAbr), HDate2100)
                LVItemObjNr.SubItems.Add(FunNumDru60(HNumI))
            Else
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            End If

            HZwAlphaFeld = Trim(HObjStr)
            ' The trimmed text goes into the last column only when FunAlphaFeldPruefen accepts it;
            ' otherwise that column gets HZwSortEndeString.
            If FunAlphaFeldPruefen(HZwAlphaFeld) = False Then
                LVItemObjNr.SubItems.Add(HZwSortEndeString)
            Else
                LVItemObjNr.SubItems.Add(Trim(HObjStr))

            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose() ' Alle Dateien schließen
            End

        End Try

    End Sub

#End Region
End Class
