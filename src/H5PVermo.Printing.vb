Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The house's bank accounts 1 - 6 (those with a name or IBAN, as FunAlphaFeldPruefen sees it) with their balance on
    ''' DTPVermoDatumBis: opening balance plus the payments ZAL61/ZAL62 booked to the bank up to
    ''' that day, summed as in H5PALLG2.SubBkAkt16Teil1. Columns 4 - 6, 8 and 9 hold the sort keys
    ''' that ListViewBanken_ColumnClick uses.
    ''' </summary>
    Private Sub SubListViewBankenFuellen()
        Dim MSaldo(6) As Decimal
        Try
10:         ListViewBanken.ListViewItemSorter = Nothing : ListViewBanken.Items.Clear() : ListViewBanken.Columns.Clear()
            ListViewBanken.Columns.Add(vbNullString, HW18)
            ListViewBanken.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add("Bank", HW300, HorizontalAlignment.Left)
            ListViewBanken.Columns.Add("IBAN", HW250, HorizontalAlignment.Left)
            For Z1 = 4 To 6 : ListViewBanken.Columns.Add(vbNullString, 0) : Next
            ListViewBanken.Columns.Add("Saldo EUR", HW165, HorizontalAlignment.Right)
            ListViewBanken.Columns.Add(vbNullString, 0) : ListViewBanken.Columns.Add(vbNullString, 0)
            MSaldo = {0, HObjBkAnf1, HObjBkAnf2, HObjBkAnf3, HObjBkAnf4, HObjBkAnf5, HObjBkAnf6}
20:         SubZal6Open()
            IndZalEnd = Int(FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen)
            FileClose(DNr6Zal)
            For IndZalAnf = 1 To IndZalEnd
                HZalSatzNr = IndZalAnf
                SubZal6Open() : SubZal6GetH() : FileClose(DNr6Zal)
                If HZalSKZ <> "ZAL61" And HZalSKZ <> "ZAL62" Then Continue For
                If HZalBk < 1 Or HZalBk > 6 Or CDate(HZalDat) > DTPVermoDatumBis.Value.Date Then Continue For
                MSaldo(HZalBk) += HZalAus + HZalENK + HZalERueck1 + HZalERueck2 + HZalERueck3 + HZalERueck4 + HZalEHz + HZalMKMiete + HZalMGSMiete + HZalMNK + HZalMHz + HZalAusl + HZalKaut
            Next
30:         For BkNr As Short = 1 To 6
                HBK = BkNr : SubBkAkt16Teil4()
                HZwAlphaFeld = HGewBkBez & HGewBkIBAN
                If Not CBool(FunAlphaFeldPruefen(HZwAlphaFeld)) Then Continue For
                LVItemBanken = ListViewBanken.Items.Add(vbNullString)
                HFunAnz1 = BkNr : LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                LVItemBanken.SubItems.Add(HGewBkBez) : LVItemBanken.SubItems.Add(HGewBkIBAN)
                HFunAnz1 = 10 - BkNr : LVItemBanken.SubItems.Add(FunAnz3N(HFunAnz1))
                For Each MText As String In {HGewBkBez, HGewBkIBAN}
                    HSortAlphaFeldAbVorgabe = MText : SubSortAlphaFeldAb() : LVItemBanken.SubItems.Add(HSortAlphaFeldAbAusgabe)
                Next
                LVItemBanken.SubItems.Add(FunNumDru72(MSaldo(BkNr)))
                HSortBetrAuf = MSaldo(BkNr) : SubSortBetrAuf(HSortBetrAuf) : LVItemBanken.SubItems.Add(HSortBetrAusgabeStr)
                HSortBetrAb = MSaldo(BkNr) : SubSortBetrAb(HSortBetrAb) : LVItemBanken.SubItems.Add(HSortBetrAusgabeStr)
            Next
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewBankenFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' The report: sheet head with the address built by the print menu (house owners or one
    ''' flat owner), then the banks, the arrears and the credits as listed on the screen. BeginPrint
    ''' sets the section flags and row counters; a section goes on on the next page where the page
    ''' ends.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim HFontBold14 As System.Drawing.Font
        Dim HFontStandard As System.Drawing.Font
        Try
90:         PrintDocument1.DefaultPageSettings.Landscape = False
            HDruckenLandscape = False
            SubDruVorbereitung()
            e.Graphics.PageUnit = GraphicsUnit.Millimeter
            HFontBold14 = New System.Drawing.Font(Haus6Start.LblDruSchriftFontBold.Font.Name, Haus6Start.LblDruSchriftFontBold.Font.Size, Haus6Start.LblDruSchriftFontBold.Font.Style)
            HFontStandard = New System.Drawing.Font(Haus6Start.LblDruSchriftFontStandard.Font.Name, Haus6Start.LblDruSchriftFontStandard.Font.Size, Haus6Start.LblDruSchriftFontStandard.Font.Style)
            If HDruBlattkopf = True Then
                ' The address block stands on the first sheet only.
                For Each MText As String() In {({HDruAnschriftLi1, HDruAnschriftObjNrRe1}), ({HDruAnschriftLi2, HDruAnschriftObjStrRe2}), ({HDruAnschriftLi3, HDruAnschriftObjPLZOrtRe3}), ({HDruAnschriftLi4, HDruAnschriftEhtNr12LageRe4})}
                    e.Graphics.DrawString(MText(0), HFontStandard, Brushes.Black, XPos, YPos)
                    e.Graphics.DrawString(MText(1), HFontStandard, Brushes.Black, 110, YPos)
                    YPos = YPos + HDruZeilenhoehe
                Next
                HDruBlattkopf = False
            End If
100:        HDruZ1 = HDruZ1 + 1
            YPos = YPos + HDruZeilenhoehe * 2
            HTextUeb1 = "Vermögensbericht zum " & Format(DTPVermoDatumBis.Value, "dd.MM.yyyy")
            e.Graphics.DrawString(HTextUeb1, HFontBold14, Brushes.Black, HSysDruRandLinks, YPos)
            e.Graphics.DrawString("Seite " & HDruZ1, HFontStandard, Brushes.Black, XPosDatumSeite, YPos)
            YPos = YPos + HDruZeilenhoehe * 2
            ' A section prints its heading and rows until the page is full; its counter keeps the
            ' next row for the following page.
            If HDruBankenJN Then HDruBankenJN = FunDruListe(e, ListViewBanken, LblVermoBanken.Text, {1, 2, 3, 7}, HDruZ2, HFontStandard)
110:        If Not HDruBankenJN And HDruRueckstaendeJN Then HDruRueckstaendeJN = FunDruListe(e, ListViewRueckstaende, LblVermoRueckstaende.Text, {1, 3, 4, 5, 6}, HDruZZRueckstaende, HFontStandard)
            If Not HDruRueckstaendeJN And HDruGuthabenJN Then HDruGuthabenJN = FunDruListe(e, ListViewGuthaben, LblVermoGuthaben.Text, {1, 3, 4, 5, 6}, HDruZZGuthaben, HFontStandard)
            e.HasMorePages = HDruBankenJN Or HDruRueckstaendeJN Or HDruGuthabenJN
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".PrintDocument1.PrintPage !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung() : FileClose() : End
        End Try
    End Sub

    ''' <summary>
    ''' Prints the given columns of a list from row MZeile on, under the list's heading and
    ''' column titles. Returns True while rows are left for the next page.
    ''' </summary>
    Private Function FunDruListe(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal MListView As ListView, ByVal MUeb As String, ByVal MSpalten() As Integer, ByRef MZeile As Integer, ByVal MFont As System.Drawing.Font) As Boolean
        e.Graphics.DrawString(MUeb, MFont, Brushes.Black, HSysDruRandLinks, YPos)
        YPos = YPos + HDruZeilenhoehe
        ' Row -1 stands for the column titles, printed again on every page.
        For Z1 = -1 To MListView.Items.Count - 1
            If Z1 >= 0 And Z1 < MZeile Then Continue For
            If Z1 >= 0 And YPos > HDruBlattHoeheGes Then Return True
            Dim MXPos As Single = HSysDruRandLinks
            For Each MSpalte In MSpalten
                If Z1 = -1 Then
                    HText1 = MListView.Columns(MSpalte).Text
                    If VB.Right(HText1, 1) = HPfeilSortAuf Or VB.Right(HText1, 1) = HPfeilSortAb Then HText1 = VB.Left(HText1, Len(HText1) - 1)
                Else
                    HText1 = MListView.Items(Z1).SubItems(MSpalte).Text
                End If
                ' Columns are laid out in proportion to their screen width (5 pixels to 1 mm).
                If MListView.Columns(MSpalte).TextAlign = HorizontalAlignment.Right Then
                    e.Graphics.DrawString(HText1, MFont, Brushes.Black, MXPos + MListView.Columns(MSpalte).Width / 5 - e.Graphics.MeasureString(HText1, MFont).Width, YPos)
                Else
                    e.Graphics.DrawString(HText1, MFont, Brushes.Black, MXPos, YPos)
                End If
                MXPos = MXPos + MListView.Columns(MSpalte).Width / 5 + 2
            Next
            If Z1 >= 0 Then MZeile = Z1 + 1
            YPos = YPos + HDruZeilenhoehe
        Next
        YPos = YPos + HDruZeilenhoehe
        Return False
    End Function

End Class
