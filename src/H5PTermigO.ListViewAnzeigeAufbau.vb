Option Strict Off
Option Explicit On
Partial Class H5PTermigO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds to ListViewAnzeige the dates of the house just read (H6ObjNr, SubObj6GetH) that fall
    ''' on or before HTermiBisDate: the safety check, the 16 noted dates of the house and the two
    ''' dates of every current flat. Rows are appended, SubListViewAnzeigeStart clears and sorts.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbau()
10:     Try
            SubTermiZeile(HObjlSich, vbNullString, vbNullString, "Prüfung Sicherheitseinrichtung")
            SubTermiZeile(HObjTermi01, vbNullString, vbNullString, HObjBem01)
            SubTermiZeile(HObjTermi02, vbNullString, vbNullString, HObjBem02)
            SubTermiZeile(HObjTermi03, vbNullString, vbNullString, HObjBem03)
            SubTermiZeile(HObjTermi04, vbNullString, vbNullString, HObjBem04)
            SubTermiZeile(HObjTermi05, vbNullString, vbNullString, HObjBem05)
            SubTermiZeile(HObjTermi06, vbNullString, vbNullString, HObjBem06)
            SubTermiZeile(HObjTermi07, vbNullString, vbNullString, HObjBem07)
            SubTermiZeile(HObjTermi08, vbNullString, vbNullString, HObjBem08)
            SubTermiZeile(HObjTermi09, vbNullString, vbNullString, HObjBem09)
            SubTermiZeile(HObjTermi10, vbNullString, vbNullString, HObjBem10)
            SubTermiZeile(HObjTermi11, vbNullString, vbNullString, HObjBem11)
            SubTermiZeile(HObjTermi12, vbNullString, vbNullString, HObjBem12)
            SubTermiZeile(HObjTermi13, vbNullString, vbNullString, HObjBem13)
            SubTermiZeile(HObjTermi14, vbNullString, vbNullString, HObjBem14)
            SubTermiZeile(HObjTermi15, vbNullString, vbNullString, HObjBem15)
            SubTermiZeile(HObjTermi16, vbNullString, vbNullString, HObjBem16)
20:         SubEht6Open()
            HEhtSatzAnz = Int(FileLen(Haus6DatenLw & HDatei36 & "EHT") / HEht6SatzLen)
            FileClose(DNr6Eht)
30:         For IndEhtAnf = 1 To HEhtSatzAnz
                HEhtSatzNr = IndEhtAnf
                SubEht6Open()
                SubEht6GetH()
                FileClose(DNr6Eht)
                If HEhtSKZ <> "EHT61" Then Continue For
                ' A flat whose contract has ended has no pending dates.
                If IsDate(HEhtVEnd) Then Continue For
                HFunAnz1 = HEhtNr1
                HFunAnz2 = HEhtNr2
                HZwStaEhtNr12SortAuf = FunAnzEhtNr12(HFunAnz1, HFunAnz2)
                SubTermiZeile(HEhtTermi1, HZwStaEhtNr12SortAuf, Trim(HEhtAlphaCode), HEhtBem1)
                SubTermiZeile(HEhtTermi2, HZwStaEhtNr12SortAuf, Trim(HEhtAlphaCode), HEhtBem2)
            Next IndEhtAnf
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbau !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' One row per date: column 1 to 5 as shown, 0 and 6 the date up and down, then 7 to 14 the
    ''' up and down keys of street, flat, alpha code and remark (see ListViewAnzeige_ColumnClick).
    ''' An empty or invalid date, or one after HTermiBisDate, gives no row.
    ''' </summary>
    Private Sub SubTermiZeile(ByVal Termi As String, ByVal Woh As String, ByVal Alpha As String, ByVal Bem As String)
        If Not IsDate(Termi) Then Exit Sub
        If CDate(Termi) > HTermiBisDate Then Exit Sub
        HText1 = Format(CDate(Termi), "yyyyMMdd")
        LVItemAnzeige = ListViewAnzeige.Items.Add(HText1)
        LVItemAnzeige.SubItems.Add(Format(CDate(Termi), "dd.MM.yyyy"))
        LVItemAnzeige.SubItems.Add(Trim(HObjStr))
        LVItemAnzeige.SubItems.Add(Woh)
        LVItemAnzeige.SubItems.Add(Alpha)
        LVItemAnzeige.SubItems.Add(Trim(Bem))
        LVItemAnzeige.SubItems.Add(CStr(99999999 - CLng(HText1)))
        For Each HText2 In New String() {Trim(HObjStr), Woh, Alpha, Trim(Bem)}
            LVItemAnzeige.SubItems.Add(HText2)
            HSortAlphaFeldAbVorgabe = HText2
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
        Next
    End Sub
End Class
