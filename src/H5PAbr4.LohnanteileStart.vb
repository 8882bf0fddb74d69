' Fills the form's wage-share list view with three sections, keyed 2, 3 and 4, which take a
' record's wage share from HZalArbeit2, HZalArbeit3 or HZalArbeit4. Each section gets a grey
' header row, then entries from ZAL61 records listed in TAusR1234ZalSatzNr, then entries from
' ZAL62 records in the TWohZalSatzNr rows whose slots 1001 and 1002 match HEhtNr1 and HEhtNr2,
' then a grey sum row. The first two sections also get a blank spacer row. Each record is loaded
' into shared form fields by SubZal6Open and SubZal6GetH, and the split subroutines return the
' user's share through HArbeitIhrAnteil, so every read and split must finish before those fields
' are used. Each row's hidden first column carries a key that starts with the section number, and
' a CompareByColumnA sorter is attached only after all rows exist.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form
	'*******************************************************************************
	'SubAbr4LohnanteileStart                       26.12.10/21.11.14/16.02.16
	'*******************************************************************************
	Private Sub SubAbr4LohnanteileStart()
		' Any exception goes to the handler below, which reports Err.Erl, the last numbered label
		' passed, so the numeric labels in this method locate the failing stretch.
		Try 
100:
      ' Nothing is rebuilt unless the wage-share option is selected, and the list view keeps
      ' whatever it showed before.
      If RadioAbr4LohnAntJ.Checked = False Then Exit Sub
      ' For owner type E with HEhtEGewerbeVStJN set, and for type M with HEhtMGewerbeMwStJN set,
      ' the method returns before touching the list.
      If (HEhtEM = "E") And (HEhtEGewerbeVStJN = True) Then 
        Exit Sub
      End If
      If (HEhtEM = "M") And (HEhtMGewerbeMwStJN = True) Then 
        Exit Sub
      End If

      ' Label and list are made visible only after the early-exit checks have passed.
      LblListViewLohnAnt.Visible = True
      ListViewLohnAnt.Visible = True
      ' Columns are recreated on each run: a zero-width first column holds the sort key, followed
      ' by five visible columns, six in all, which the spacer rows rely on through Columns.Count -
      ' 1.
      ListViewLohnAnt.Columns.Clear()
      ListViewLohnAnt.Columns.Add(Nothing, 0)
      ListViewLohnAnt.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
      ListViewLohnAnt.Columns.Add("Text", HW300, HorizontalAlignment.Left)
      ListViewLohnAnt.Columns.Add("Ausgaben EUR", HW105, HorizontalAlignment.Right)
      ListViewLohnAnt.Columns.Add("Lohnanteile EUR", HW126, HorizontalAlignment.Right)
      ListViewLohnAnt.Columns.Add("Ihr Anteil EUR", HW111, HorizontalAlignment.Right)

      ' The sorter is removed before filling so rows are not rearranged while they are added.
      ' Ordering is applied once at the end by attaching a new comparer.
      ListViewLohnAnt.Items.Clear()
      ListViewLohnAnt.ListViewItemSorter = Nothing

      'Bereich sozialversicherungsp. Beschäftigungen
      H35aArt = 2
      ' Section header row: its key is only the section number. It gets a blank date cell, the
      ' caption, and blank cells for the three amount columns.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt)
      LVItemLohnAnt.BackColor = Color.Gainsboro
      LVItemLohnAnt.ForeColor = Color.Black
      LVItemLohnAnt.SubItems.Add(vbNullString)
      HText1 = "Lohnanteile für sozialversicherungspflichtige Beschäftigungen"
      LVItemLohnAnt.SubItems.Add(HText1)
      For Z4 = 3 To 5
        LVItemLohnAnt.SubItems.Add(vbNullString)
      Next 'Z4
      ' Section totals and the split result start at zero, so nothing carries over from an earlier
      ' run or section.
      HSuLohnanteileAusgaben = 0
      HSuLohnanteileLohnanteil = 0
      HSuLohnanteileIhrAnteil = 0
      HArbeitIhrAnteil = 0

      IndZalEnd = 1000
      ' Slots 1 to 1000 of TAusR1234ZalSatzNr hold record numbers. A zero slot is empty and is
      ' skipped without reading the file.
      For IndZalAnf = 1 To IndZalEnd
        HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
        If HZalSatzNr = 0 Then
          Continue For
        End If
        'Satz lesen
        SubZal6Open()
        ' For every record the file is opened, the record is loaded into the HZal fields, and the
        ' file is closed again, so DNr6Zal is never left open when the loop continues.
        SubZal6GetH()
        FileClose(DNr6Zal)
        ' Only a ZAL61 record with a non-zero wage share for this section (HZalArbeit2 here) can
        ' produce an entry.
        If HZalSKZ <> "ZAL61" Then
          Continue For
        End If
        If HZalArbeit2 = 0 Then
          Continue For
        End If

        ' The category from TVKtoVer chooses between two disjoint groups. One is up to 28 or 61 to
        ' 63, which also needs a non-zero TVKtoAbr2 flag; the other is 42, 44, 46 or 55. A record
        ' in neither group adds no row, and at most one of the two blocks runs.
        HVKtoVer = TVKtoVer(HZalVKtoNr)
        If (HVKtoVer <= 28) Or (HVKtoVer >= 61 And HVKtoVer <= 63) Then
          ' In the first group, a zero in TVKtoAbr2(account, 1) excludes the record entirely, even
          ' when its wage share is non-zero.
          If TVKtoAbr2(HZalVKtoNr, 1) = 0 Then 'OK 13.11.2016
            Continue For
          End If
          ' The day count from HDate1900 to the record date forms the rest of the key. For
          ' example, a date 40,000 days after HDate1900 gives HNumI = 40000, and the key is the
          ' section digit followed by FunNumDru60 of that number.
          HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
          LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
          LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
          LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
          ' The expense HZalAus goes into both the row and the section's running expense total.
          HNumD = HZalAus
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
          HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
          HNumD = HZalArbeit2
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
          HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
          ' SubAbr4LohnAntAusgabenAufteilung leaves its result in HArbeitIhrAnteil, which is read
          ' right after for the row and the total.
          SubAbr4LohnAntAusgabenAufteilung()
          HNumD = HArbeitIhrAnteil
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
          HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HArbeitIhrAnteil
        End If

        ' Categories 42, 44, 46 and 55 fill the expense and wage columns as above, but use a
        ' category-specific split routine instead of the general one.
        If HVKtoVer = 42 Or HVKtoVer = 44 Or HVKtoVer = 46 Or HVKtoVer = 55 Then
          HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
          LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
          LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
          LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
          HNumD = HZalAus
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
          HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
          HNumD = HZalArbeit2
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
          HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
          ' HArbeitIhrAnteil is read right after the Select, so the share shown is whatever it
          ' holds once the chosen routine returns.
          Select Case HVKtoVer
            Case 42
              SubAbr4LohnAntRueck1EntnAufteilung() 'OK 26.11.2014
            Case 44
              SubAbr4LohnAntRueck2EntnAufteilung() 'OK 26.11.2014
            Case 46
              SubAbr4LohnAntRueck3EntnAufteilung() 'OK 26.11.2014
            Case 55
              SubAbr4LohnAntRueck4EntnAufteilung() 'OK 26.11.2014
            Case 43
              'Rpst 9,3% nicht verrechnet
            Case 45
              'UST 7% und USt 19% nicht verrechnet
          End Select
          HNumD = HArbeitIhrAnteil
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
          HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HArbeitIhrAnteil
        End If

      Next IndZalAnf

196:
      'Bereich sozialversicherungsp. Beschäftigungen
      IndWoh1 = 1
      Do
197:
        ' Only rows of TWohZalSatzNr whose slots 1001 and 1002 match HEhtNr1 and HEhtNr2 are
        ' scanned. The outer loop covers rows 1 to 500 and the inner loop covers record slots 1 to
        ' 1000, where zero means an empty slot.
        If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
198:

          IndZal = 1
          Do

200:
            If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then
210:
              ' The record is read with the same open, read and close sequence as in the ZAL61
              ' pass.
              HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
              'Satz lesen
              SubZal6Open()
              SubZal6GetH()
              FileClose(DNr6Zal)

              ' ZAL62 records count only for category 30, and only when both HZalAusl and the
              ' section's wage share are negative, for example -50.00 with a wage share of -20.00.
              ' Positive or mixed signs are skipped.
              If HZalSKZ = "ZAL62" Then 'ZAL62
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                If HVKtoVer = 30 Then
                  If (HZalAusl < 0 And HZalArbeit2 < 0) Then
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
                    LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
                    LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
                    ' Here HZalAusl, not HZalAus, is the expense. The wage share itself is shown
                    ' and summed as the user's share, with no split routine.
                    HNumD = HZalAusl
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
                    HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
                    HNumD = HZalArbeit2
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
                    HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
                    HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HNumD
                  End If
                End If
              End If
            End If

            ' Both loops test at the bottom, so slot 1 is always examined and slot 1000 is the
            ' last.
            IndZal = IndZal + 1
          Loop While IndZal <= 1000 'Next IndZal
        End If

        IndWoh1 = IndWoh1 + 1
      Loop While IndWoh1 <= 500 'Next IndWoh1

      'Summenzeile
250:
      ' Sum row: its key joins the section number with HZwSortEndeString in place of a day count.
      ' It shows this section's three running totals.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & HZwSortEndeString)
      LVItemLohnAnt.BackColor = Color.Gainsboro
      LVItemLohnAnt.ForeColor = Color.Black
      LVItemLohnAnt.SubItems.Add(vbNullString)
      LVItemLohnAnt.SubItems.Add("Summe")
      HNumD = HSuLohnanteileAusgaben
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
      HNumD = HSuLohnanteileLohnanteil
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
      HNumD = HSuLohnanteileIhrAnteil
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR

290:
      ' Blank spacer row with the same key as the sum row and one empty cell per visible column,
      ' five in all.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & HZwSortEndeString)
      For Z4 = 1 To ListViewLohnAnt.Columns.Count - 1
        LVItemLohnAnt.SubItems.Add(vbNullString)
      Next 'Z4

300:
      'Bereich Dienstleistungen
      H35aArt = 3
      ' The second section repeats the pattern with HZalArbeit3 as the wage share. Its totals are
      ' reset, so they cover this section only.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt)
      LVItemLohnAnt.BackColor = Color.Gainsboro
      LVItemLohnAnt.ForeColor = Color.Black
      LVItemLohnAnt.SubItems.Add(vbNullString)
      HText1 = "Lohnanteile für Dienstleistungen"
      LVItemLohnAnt.SubItems.Add(HText1)
      For Z4 = 3 To 5
        LVItemLohnAnt.SubItems.Add(vbNullString)
      Next 'Z4
      HSuLohnanteileAusgaben = 0
      HSuLohnanteileLohnanteil = 0
      HSuLohnanteileIhrAnteil = 0
      HArbeitIhrAnteil = 0

      IndZalEnd = 1000
      ' Every section reads all listed records again, so a record with non-zero amounts in several
      ' of HZalArbeit2, 3 and 4 appears in each of those sections.
      For IndZalAnf = 1 To IndZalEnd
        HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
        If HZalSatzNr = 0 Then
          Continue For
        End If
        'Satz lesen
        SubZal6Open()
        SubZal6GetH()
        FileClose(DNr6Zal)
        If HZalSKZ <> "ZAL61" Then
          Continue For
        End If
        ' Records whose HZalArbeit3 is zero are left out of this section.
        If HZalArbeit3 = 0 Then
          Continue For
        End If

        H35aArt = 3
        HVKtoVer = TVKtoVer(HZalVKtoNr)
        If (HVKtoVer <= 28) Or (HVKtoVer >= 61 And HVKtoVer <= 63) Then
          If TVKtoAbr2(HZalVKtoNr, 1) = 0 Then 'OK 13.11.2016
            Continue For
          End If
          HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
          LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
          LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
          LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
          HNumD = HZalAus
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
          HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
          HNumD = HZalArbeit3
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
          HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
          ' This is the same general split as in the first section, now for a record selected by
          ' HZalArbeit3.
          SubAbr4LohnAntAusgabenAufteilung() 'OK 26.11.2014
          HNumD = HArbeitIhrAnteil
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
          HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HArbeitIhrAnteil
        End If

        If HVKtoVer = 42 Or HVKtoVer = 44 Or HVKtoVer = 46 Or HVKtoVer = 55 Then
          HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
          LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
          LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
          LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
          HNumD = HZalAus
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
          HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
          HNumD = HZalArbeit3
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
          HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
          Select Case HVKtoVer
            Case 42
              ' These are the same category-specific splits as in the first section. The wage
              ' column here shows HZalArbeit3.
              SubAbr4LohnAntRueck1EntnAufteilung() 'OK 26.11.2014
            Case 44
              SubAbr4LohnAntRueck2EntnAufteilung() 'OK 26.11.2014
            Case 46
              SubAbr4LohnAntRueck3EntnAufteilung() 'OK 26.11.2014
            Case 55
              SubAbr4LohnAntRueck4EntnAufteilung() 'OK 26.11.2014
            Case 43
              'Rpst 9,3% nicht verrechnet
            Case 45
              'UST 7% und USt 19% nicht verrechnet
          End Select
          HNumD = HArbeitIhrAnteil
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
          HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HArbeitIhrAnteil
        End If
      Next IndZalAnf

320:
      'Bereich Dienstleistungen
      IndWoh1 = 1
      Do
        ' This is the same owner match and ZAL62 scan as in the first section, but it requires
        ' HZalArbeit3 to be negative.
        If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
          IndZal = 1
          Do
            If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then
              HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
              'Satz lesen
              SubZal6Open()
              SubZal6GetH()
              FileClose(DNr6Zal)

              If HZalSKZ = "ZAL62" Then 'ZAL62
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                If HVKtoVer = 30 Then
                  If (HZalAusl < 0 And HZalArbeit3 < 0) Then
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
                    LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
                    LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
                    HNumD = HZalAusl
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
                    HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
                    HNumD = HZalArbeit3
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
                    HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
                    HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HNumD
                  End If
                End If
              End If
            End If

            IndZal = IndZal + 1
          Loop While IndZal <= 1000 'Next IndZal
        End If

        IndWoh1 = IndWoh1 + 1
      Loop While IndWoh1 <= 500 'Next IndWoh1

      'Summenzeile
380:
      ' Sum row of the second section, built from totals reset at its header.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & HZwSortEndeString)
      LVItemLohnAnt.BackColor = Color.Gainsboro
      LVItemLohnAnt.ForeColor = Color.Black
      LVItemLohnAnt.SubItems.Add(vbNullString)
      LVItemLohnAnt.SubItems.Add("Summe")
      HNumD = HSuLohnanteileAusgaben
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
      HNumD = HSuLohnanteileLohnanteil
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
      HNumD = HSuLohnanteileIhrAnteil
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR

390:
      ' Spacer row closing the second section before the third header.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & HZwSortEndeString)
      For Z4 = 1 To ListViewLohnAnt.Columns.Count - 1
        LVItemLohnAnt.SubItems.Add(vbNullString)
      Next 'Z4

400:
      'Bereich Handwerker
      H35aArt = 4
      ' The third section uses HZalArbeit4. It ends with a sum row but no spacer row.
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt)
      LVItemLohnAnt.BackColor = Color.Gainsboro
      LVItemLohnAnt.ForeColor = Color.Black
      LVItemLohnAnt.SubItems.Add(vbNullString)
      HText1 = "Lohnanteile für Handwerker"
      LVItemLohnAnt.SubItems.Add(HText1)
      For Z4 = 3 To 5
        LVItemLohnAnt.SubItems.Add(vbNullString)
      Next 'Z4
      HSuLohnanteileAusgaben = 0
      HSuLohnanteileLohnanteil = 0
      HSuLohnanteileIhrAnteil = 0
      HArbeitIhrAnteil = 0

      IndZalEnd = 1000
      For IndZalAnf = 1 To IndZalEnd
        HZalSatzNr = TAusR1234ZalSatzNr(IndZalAnf)
        If HZalSatzNr = 0 Then
          Continue For
        End If
        'Satz lesen
        SubZal6Open()
        SubZal6GetH()
        FileClose(DNr6Zal)
        If HZalSKZ <> "ZAL61" Then
          Continue For
        End If
        ' Records whose HZalArbeit4 is zero are left out of this section.
        If HZalArbeit4 = 0 Then
          Continue For
        End If

        HVKtoVer = TVKtoVer(HZalVKtoNr)
        If (HVKtoVer <= 28) Or (HVKtoVer >= 61 And HVKtoVer <= 63) Then
          If TVKtoAbr2(HZalVKtoNr, 1) = 0 Then 'OK 13.11.2016
            Continue For
          End If
          HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
          LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
          LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
          LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
          HNumD = HZalAus
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
          HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
          HNumD = HZalArbeit4
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
          HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
          ' General split for the first category group, using the record just loaded.
          SubAbr4LohnAntAusgabenAufteilung() 'OK 26.11.2014
          HNumD = HArbeitIhrAnteil
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
          HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HArbeitIhrAnteil
        End If

        If HVKtoVer = 42 Or HVKtoVer = 44 Or HVKtoVer = 46 Or HVKtoVer = 55 Then
          HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
          LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
          LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
          LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
          HNumD = HZalAus
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
          HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
          HNumD = HZalArbeit4
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
          HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
          ' Category-specific splits for 42, 44, 46 and 55, as in the earlier sections.
          Select Case HVKtoVer
            Case 42
              SubAbr4LohnAntRueck1EntnAufteilung() 'OK 26.11.2014
            Case 44
              SubAbr4LohnAntRueck2EntnAufteilung() 'OK 26.11.2014
            Case 46
              SubAbr4LohnAntRueck3EntnAufteilung() 'OK 26.11.2014
            Case 55
              SubAbr4LohnAntRueck4EntnAufteilung() 'OK 26.11.2014
            Case 43
              'Rpst 9,3% nicht verrechnet
            Case 45
              'UST 7% und USt 19% nicht verrechnet
          End Select
          HNumD = HArbeitIhrAnteil
          LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
          HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HArbeitIhrAnteil
        End If
      Next IndZalAnf

      'Handwerker
480:
      'Bereich Handwerker
      IndWoh1 = 1
      Do
        ' ZAL62 scan for the third section, requiring both HZalAusl and HZalArbeit4 to be
        ' negative.
        If TWohZalSatzNr(IndWoh1, 1001) = HEhtNr1 And TWohZalSatzNr(IndWoh1, 1002) = HEhtNr2 Then
          IndZal = 1
          Do
            If TWohZalSatzNr(IndWoh1, IndZal) <> 0 Then
              HZalSatzNr = TWohZalSatzNr(IndWoh1, IndZal)
              'Satz lesen
              SubZal6Open()
              SubZal6GetH()
              FileClose(DNr6Zal)

              If HZalSKZ = "ZAL62" Then
                HVKtoVer = TVKtoVer(HZalVKtoNr)
                If HVKtoVer = 30 Then
                  If (HZalAusl < 0 And HZalArbeit4 < 0) Then
                    HNumI = DateDiff(DateInterval.Day, HDate1900, CDate(HZalDat), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                    LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & FunNumDru60(HNumI))
                    LVItemLohnAnt.SubItems.Add(HZalDat) 'Datum
                    LVItemLohnAnt.SubItems.Add(HZalText1 & Space(1) & HZalText2 & Space(1) & HZalText3) 'Text
                    HNumD = HZalAusl
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
                    HSuLohnanteileAusgaben = HSuLohnanteileAusgaben + HNumD
                    HNumD = HZalArbeit4
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
                    HSuLohnanteileLohnanteil = HSuLohnanteileLohnanteil + HNumD
                    LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR
                    HSuLohnanteileIhrAnteil = HSuLohnanteileIhrAnteil + HNumD
                  End If
                End If
              End If
            End If

            IndZal = IndZal + 1
          Loop While IndZal <= 1000 'Next IndZal
        End If

        IndWoh1 = IndWoh1 + 1
      Loop While IndWoh1 <= 500 'Next IndWoh1

460:
      'Summenzeile
      LVItemLohnAnt = ListViewLohnAnt.Items.Add(H35aArt & HZwSortEndeString)
      ' Final sum row. Its totals cover only the third section, because they were reset at its
      ' header.
      LVItemLohnAnt.BackColor = Color.Gainsboro
      LVItemLohnAnt.ForeColor = Color.Black
      LVItemLohnAnt.SubItems.Add(vbNullString)
      LVItemLohnAnt.SubItems.Add("Summe")
      HNumD = HSuLohnanteileAusgaben
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ausgaben in EUR
      HNumD = HSuLohnanteileLohnanteil
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Lohnanteil in EUR
      HNumD = HSuLohnanteileIhrAnteil
      LVItemLohnAnt.SubItems.Add(FunNumDru72(HNumD)) 'Ihr Anteil in EUR

      'Sortieren
      HSortSpalte = 0
      ' HSortSpalte is set to 0 just before the new CompareByColumnA is attached. Assigning
      ' ListViewItemSorter makes the list view sort the finished rows.
      ListViewLohnAnt.ListViewItemSorter = New CompareByColumnA()

    Catch ex As Exception
      ' The error text names the form and the method and adds Err.Erl, the last numbered label
      ' passed before the exception.
      HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubAbr4LohnanteileStart !" & vbCrLf _
                      & "Fehlerzeile = " & Err.Erl
      SubFehlermeldung()
      ' FileClose without arguments closes every open file, and End then terminates the program
      ' instead of returning to the caller.
      FileClose()
      End
    End Try
  End Sub
End Class
