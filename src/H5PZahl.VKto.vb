Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO.IsolatedStorage
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form
#Region "H5PZahl - Sub"

    ''' <summary>
    ''' Adapts the payment entry form to the account selected in ListViewVKtoNr. It checks the
    ''' selection and looks up the account's processing type in TVKtoVer. It turns that type into a
    ''' one-letter category in HZahlOW, then shows, hides, captions and prefills the entry fields
    ''' for that category. For W, K and A it first loads the stored record of each entry selected in
    ''' ListViewEhtNr. The W branch then uses the E or M flag in HEhtEM to choose the owner split
    ''' (NK plus four reserve shares) or the tenant split (cold rent, garage, NK), with type 32
    ''' filling current amounts and 31 filling carried-forward amounts with the sign flipped.
    ''' Totals, VAT and input tax are left to SubZahlESumme, SubZahlMSummeUndMwSt and
    ''' SubZahlVorstBilden, and results stay in shared fields such as HVKtoNr, HVKtoVer and HZahlOW.
    ''' </summary>
    Private Sub SubZahlVKto() 'mein TEST

20:
        ' Every step, including the file access inside the unit loop, runs under this handler, so
        ' any exception (a failed CShort or CInt conversion, a failed record read) ends in the
        ' Catch block below.
        Try

            ' The pointer is reset before the early exits, so the routine never leaves with a
            ' non-default cursor it inherited from the caller.
            Cursor = Cursors.Default
            ' A single blank matches none of the category letters W, K, A, U, E or O, so after any
            ' early exit HZahlOW signals "no category" to code that reads it later.
            HZahlOW = Space(1)
            ' HVKtoNr is cleared up front, so every early exit below leaves it at 0 rather than at
            ' the previous account's number.
            HVKtoNr = 0
            ' All three lists (objects, units, accounts) must contain items; if any is empty the
            ' routine stops before touching any field, and the form keeps its current layout.
            If ListViewObjNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewEhtNr.Items.Count = 0 Then
                Exit Sub
            End If
            If ListViewVKtoNr.Items.Count = 0 Then
                Exit Sub
            End If

22:
            HVKtoNr = 0

            ' With several selected rows, HText3 ends up with the last one's text. With no
            ' selected row the loop does not run, so HText3 keeps whatever value it held from
            ' earlier use.
            For Each LVItemVKtoNr In ListViewVKtoNr.SelectedItems
                ' Sub-item 1 is the second column of the account list, which holds the account
                ' number as text.
                HText3 = LVItemVKtoNr.SubItems(1).Text 'VKtoNr
            Next
            ' IsNumeric accepts values such as "7.6" or "40000". CShort then rounds the first to 8
            ' and cannot convert the second, which raises an overflow and goes to the Catch block.
            If IsNumeric(HText3) Then
                HVKtoNr = CShort(HText3)
            Else
                HVKtoNr = 0
                Exit Sub
            End If

            ' TVKtoVer and TVKtoMwStProz are indexed by this number, so only 1 to 99 passes. For
            ' example, 0 or 100 clears HVKtoNr and leaves HZahlOW blank.
            If HVKtoNr < 1 Or HVKtoNr > 99 Then
                HVKtoNr = 0
                Exit Sub
            End If
            ' The processing type, not the account number, decides the category. Two accounts with
            ' the same type therefore get the same layout.
            HVKtoVer = TVKtoVer(HVKtoNr)
            ' Mapping of types to letters: 31 and 32 give W, 33 gives K, 30 gives A, 48 and 49
            ' give U, and 41, 43, 45 and 54 give E. Any other value, including types with no hint
            ' text below, falls to O.
            Select Case HVKtoVer
                Case 31, 32
                    HZahlOW = "W"
                Case 33
                    HZahlOW = "K"
                Case 30
                    HZahlOW = "A"
                Case 48, 49
                    HZahlOW = "U"
                Case 41, 43, 45, 54
                    HZahlOW = "E"
                Case Else
                    HZahlOW = "O"
            End Select

100:
            ' Only the categories tied to a single unit (W, K, A) read unit records; U, E and O
            ' leave the unit data from earlier runs untouched.
            Select Case HZahlOW
                Case "W", "K", "A"
                    ' If no unit row is selected the loop body never runs. The HEht fields then
                    ' keep the values of the last unit read, and the menu items are not changed.
                    For Each LVItemEhtNr In ListViewEhtNr.SelectedItems

                        ' The record number comes from the last column, whatever its index. This
                        ' only works while the SatzNr column stays last in ListViewEhtNr, and a
                        ' non-numeric cell makes CInt throw.
                        HEhtSatzNr = CInt(LVItemEhtNr.SubItems(ListViewEhtNr.Columns.Count - 1).Text) 'SatzNr
                        ' The file is opened, read and closed once per selected row. With several
                        ' rows selected, the shared HEht fields used below (HEhtEM, the NK and
                        ' reserve amounts) belong to the last row in SelectedItems order.
                        SubEht6Open()
                        SubEht6GetH() 'Bezeichnung, Miete, NK, VersPros
                        FileClose(DNr6Eht)
                        ' The unit statement and unit master menus are enabled and the object menu
                        ' disabled. The U, E and O branches below set the reverse, so these three
                        ' flags follow the category.
                        MnuAnzEhtKtoAuszug.Enabled = True
                        MnuAnzEhtStamm.Enabled = True
                        MnuAnzObjAu.Enabled = False

                    Next
                Case Else

            End Select
120:
            ' Each branch sets the visibility of every field group it touches and writes zero text
            ' into the boxes it hides. A later switch to another category then cannot submit
            ' amounts left over from a hidden group.
            Select Case HZahlOW
                Case "W"
                    'Eigentümer vorhanden
                    HNumD = 0
                    LblZahlVStProz.Visible = False
                    TxtZahlVStProz.Text = FunNumDru72(HNumD)
                    TxtZahlVStProz.Visible = False
                    LblZahlVStProzHilfe.Visible = False
                    LblZahlVStBetr.Visible = False
                    TxtZahlVStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlVStBetr.Visible = False
                    LblZahlVStBetrHilfe.Visible = False
                    LblZahlKESt.Visible = False
                    TxtZahlKESt.Text = FunNumDru72(HNumD)
                    TxtZahlKESt.Visible = False
                    LblZahlKEStHilfe.Visible = False
                    LblZahlSoli.Visible = False
                    TxtZahlSoli.Text = FunNumDru72(HNumD)
                    TxtZahlSoli.Visible = False
                    LblZahlSoliHilfe.Visible = False
                    LblZahlArbeit24.Visible = False
                    LblZahlArbeit24Hilfe.Visible = False
                    LblZahlArbeit2.Visible = False
                    TxtZahlArbeit2.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit2.Visible = False
                    LblZahlArbeit3.Visible = False
                    TxtZahlArbeit3.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit3.Visible = False
                    LblZahlArbeit4.Visible = False
                    TxtZahlArbeit4.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit4.Visible = False

                    ' The unit list is placed with the small top and height values, which leaves
                    ' room for the split fields shown in this branch.
                    ListViewEhtNr.Top = HListViewEhtNrTopKlein
                    ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                    ButtonListViewEhtNr.Visible = True
                    ListViewEhtNr.Visible = True

                    ' HEhtEM was set by SubEht6GetH for the last selected unit. If it is neither
                    ' "E" nor "M", neither split block runs and the E and M field groups keep
                    ' their previous visibility and values.
                    If HEhtEM = "E" Then

                        ' The owner split replaces the tenant fields, so those are hidden and
                        ' zeroed before the owner fields are shown.
                        HNumD = 0
                        LblZahlMKMiete.Visible = False
                        TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                        TxtZahlMKMiete.Visible = False
                        LblZahlMKMieteHilfe.Visible = False
                        LblZahlMGSMiete.Visible = False
                        TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                        TxtZahlMGSMiete.Visible = False
                        LblZahlMGSMieteHilfe.Visible = False
                        LblZahlMNK.Visible = False
                        TxtZahlMNK.Text = FunNumDru72(HNumD)
                        TxtZahlMNK.Visible = False
                        LblZahlMNKHilfe.Visible = False
                        LblZahlMSummeText.Visible = False
                        LblZahlMSummeBetr.Visible = False
                        LblZahlMMwStBetr.Visible = False
                        TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                        TxtZahlMMwStBetr.Visible = False
                        LblZahlMMwStBetrHilfe.Visible = False

                        'Eigentümerzahlung verteilen
                        LblZahlAufteilungBetr.Visible = True
                        ' The NK/heating box and the four reserve boxes together form the owner
                        ' split; their captions and amounts depend on type 32 or 31 below.
                        LblZahlENK.Visible = True
                        TxtZahlENK.Visible = True
                        LblZahlENKHilfe.Visible = True

                        LblZahlERueck1.Visible = True
                        TxtZahlERueck1.Visible = True
                        LblZahlERueck1Hilfe.Visible = True
                        LblZahlERueck2.Visible = True
                        TxtZahlERueck2.Visible = True
                        LblZahlERueck3.Visible = True
                        TxtZahlERueck3.Visible = True
                        LblZahlERueck4.Visible = True
                        TxtZahlERueck4.Visible = True
                        LblZahlESummeText.Visible = True
                        LblZahlESummeBetr.Visible = True

                        ' Type 32 prefills the current amounts. NK and heating are added into one
                        ' box: for example, HEhtELNK 180 and HEhtELHz 70 show 250.
                        If HVKtoVer = 32 Then
                            ' HTextBkOderNk7St supplies the short cost term, so the caption
                            ' follows whichever term that field holds.
                            LblZahlENK.Text = "lfd. " & HTextBkOderNk7St & "/Heizung EUR "
                            HNumD = HEhtELNK + HEhtELHz
                            TxtZahlENK.Text = FunNumDru72(HNumD)
                            ' The reserve captions are built from the object's reserve names
                            ' HObjRueckBez1 to 4, trimmed of padding, so each box is labelled with
                            ' its reserve's own name.
                            LblZahlERueck1.Text = "lfd. " & Trim(HObjRueckBez1) & " EUR "
                            HNumD = HEhtELRueck1
                            TxtZahlERueck1.Text = FunNumDru72(HNumD)
                            LblZahlERueck2.Text = "lfd. " & Trim(HObjRueckBez2) & " EUR "
                            HNumD = HEhtELRueck2
                            TxtZahlERueck2.Text = FunNumDru72(HNumD)
                            LblZahlERueck3.Text = "lfd. " & Trim(HObjRueckBez3) & " EUR "
                            HNumD = HEhtELRueck3
                            TxtZahlERueck3.Text = FunNumDru72(HNumD)
                            LblZahlERueck4.Text = "lfd. " & Trim(HObjRueckBez4) & " EUR "
                            HNumD = HEhtELRueck4
                            TxtZahlERueck4.Text = FunNumDru72(HNumD)
                            ' Only the type 32 path sets this caption. With type 31 the label
                            ' keeps whatever text it had before.
                            LblZahlESummeText.Text = "lfd. Hausgeld EUR "
                            ' The total is computed only after all five boxes are filled, so that
                            ' SubZahlESumme works on the amounts just set rather than on earlier
                            ' values.
                            Call SubZahlESumme()
                            LblZahlHinweis.Text = " Bei diesem HAUS6-Konto wird der Zahlungsbetrag des Woh.-Eigentümers für das Abrechnungs-Jahr aufgeteilt nach " & HTextBkOderNkVoll & " und Rücklagen. "
                        End If

                        ' Type 31 fills the carried-forward balances, each multiplied by -1 so the
                        ' stored sign is flipped for display.
                        If HVKtoVer = 31 Then
                            LblZahlENK.Text = "Vortrag " & HTextBkOderNk7St & "/Heizung EUR "
                            ' Example: HEhtEVNK -120 and HEhtEVHz -30 give (-150) * -1 = 150 in
                            ' the NK box; a positive stored balance of 40 would show as -40.
                            HNumD = (HEhtEVNK + HEhtEVHz) * -1
                            TxtZahlENK.Text = FunNumDru72(HNumD)
                            LblZahlERueck1.Text = "Vortrag " & Trim(HObjRueckBez1) & " EUR "
                            HNumD = HEhtEVRueck1 * -1
                            TxtZahlERueck1.Text = FunNumDru72(HNumD)
                            LblZahlERueck2.Text = "Vortrag " & Trim(HObjRueckBez2) & " EUR "
                            HNumD = HEhtEVRueck2 * -1
                            TxtZahlERueck2.Text = FunNumDru72(HNumD)
                            LblZahlERueck3.Text = "Vortrag " & Trim(HObjRueckBez3) & " EUR "
                            HNumD = HEhtEVRueck3 * -1
                            TxtZahlERueck3.Text = FunNumDru72(HNumD)
                            LblZahlERueck4.Text = "Vortrag " & Trim(HObjRueckBez4) & " EUR "
                            HNumD = HEhtEVRueck4 * -1
                            TxtZahlERueck4.Text = FunNumDru72(HNumD)
                            ' As in the type 32 path, the total is formed only after every
                            ' carried-forward box has its value.
                            Call SubZahlESumme()
                            LblZahlHinweis.Text = " Der Zahlungsbetrag des Woh.-Eigentümers für die Abrechnung aus dem Vorjahr wird aufgeteilt nach " & HTextBkOderNk7St & "/Heizung und Rücklagen."
                        End If
                    End If

                    ' The tenant split hides and zeroes the owner fields, then shows cold rent,
                    ' garage rent, NK, the total and the VAT amount.
                    If HEhtEM = "M" Then
                        'Mieterzahlung verteilen
                        HNumD = 0
                        LblZahlENK.Visible = False
                        TxtZahlENK.Text = FunNumDru72(HNumD)
                        TxtZahlENK.Visible = False
                        LblZahlENKHilfe.Visible = False
                        LblZahlERueck1.Visible = False
                        TxtZahlERueck1.Text = FunNumDru72(HNumD)
                        TxtZahlERueck1.Visible = False
                        LblZahlERueck1Hilfe.Visible = False
                        LblZahlERueck2.Visible = False
                        TxtZahlERueck2.Text = FunNumDru72(HNumD)
                        TxtZahlERueck2.Visible = False
                        LblZahlERueck3.Visible = False
                        TxtZahlERueck3.Text = FunNumDru72(HNumD)
                        TxtZahlERueck3.Visible = False
                        LblZahlERueck4.Visible = False
                        TxtZahlERueck4.Text = FunNumDru72(HNumD)
                        TxtZahlERueck4.Visible = False
                        LblZahlESummeText.Visible = False
                        LblZahlESummeBetr.Visible = False
                        ' LblZahlAufteilungBetr is shown for both owner and tenant splits; every
                        ' other category hides it.
                        LblZahlAufteilungBetr.Visible = True
                        LblZahlMKMiete.Visible = True
                        TxtZahlMKMiete.Visible = True
                        LblZahlMKMieteHilfe.Visible = True
                        LblZahlMGSMiete.Visible = True
                        TxtZahlMGSMiete.Visible = True
                        LblZahlMGSMieteHilfe.Visible = True
                        LblZahlMNK.Visible = True
                        TxtZahlMNK.Visible = True
                        LblZahlMNKHilfe.Visible = True
                        LblZahlMSummeText.Visible = True
                        LblZahlMSummeBetr.Visible = True
                        LblZahlMMwStBetr.Visible = True
                        TxtZahlMMwStBetr.Visible = True
                        LblZahlMMwStBetrHilfe.Visible = True

                        ' Type 32 takes the tenant's current monthly rent for the month chosen in
                        ' DTPZahlAbMo.
                        If HVKtoVer = 32 Then
                            LblZahlMKMiete.Text = "lfd. Kaltmiete EUR "
                            LblZahlMGSMiete.Text = "lfd. Miete Garage/Stellpl. EUR "
                            ' The date is converted with the current culture. Characters 4 to 10
                            ' are the month and four-digit year only if that format is day first,
                            ' with a two-digit day and month (dd.MM.yyyy).
                            HAbMoLfdMieteMMJJJJ = Mid(CStr(DTPZahlAbMo.Value), 4, 7)
                            ' HAbMoLfdMieteMMJJJJ is assigned just before this call, and
                            ' HEhtMLKMiete and HEhtMLGSMiete are read right after it, so these
                            ' three steps must stay in this order.
                            SubEhtLfdMiete()
                            HNumD = HEhtMLKMiete
                            TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                            HNumD = HEhtMLGSMiete
                            TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                            LblZahlMNK.Text = "lfd. " & HTextBkOderNk7St & "/Heizung EUR "
                            ' NK and heating are summed into one box, the same as in the owner
                            ' split: for example, 95 plus 45 shows 140.
                            HNumD = HEhtMLNK + HEhtMLHz
                            TxtZahlMNK.Text = FunNumDru72(HNumD)
                            ' The sum and VAT routine runs only after rent, garage and NK are
                            ' filled, so it sees this month's values.
                            Call SubZahlMSummeUndMwSt()
                            ' The hint is built from the trimmed captions just set, so it always
                            ' names the same three parts the boxes show.
                            LblZahlHinweis.Text = " Der Zahlungsbetrag des Mieters wird hier aufgeteilt nach " & Trim(LblZahlMKMiete.Text) & ", " & Trim(LblZahlMGSMiete.Text) & " und " & Trim(LblZahlMNK.Text)
                        End If

                        ' Type 31 shows the tenant's carried-forward balances, again with the sign
                        ' flipped.
                        If HVKtoVer = 31 Then
                            'Stapelversion
                            LblZahlMKMiete.Text = "Vortrag Miete EUR "
                            ' The carried-forward rent is one combined value for rent and garage.
                            ' It goes into the rent box, and the garage box is set to 0 so the
                            ' amount is not counted twice.
                            HNumD = HEhtMVKGSMiete * -1
                            TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                            LblZahlMGSMiete.Text = "Vortrag Garage/Stellpl. EUR "
                            HNumD = 0
                            TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                            LblZahlMNK.Text = "Vortrag " & HTextBkOderNk7St & "/Heizung EUR "
                            ' Example: HEhtMVNK -60 and HEhtMVHz -20 display as 80.
                            HNumD = (HEhtMVNK + HEhtMVHz) * -1
                            TxtZahlMNK.Text = FunNumDru72(HNumD)
                            Call SubZahlMSummeUndMwSt()
                            LblZahlHinweis.Text = " Der Zahlungsbetrag des Mieters wird hier aufgeteilt nach " & Trim(LblZahlMKMiete.Text) & ", " & Trim(LblZahlMGSMiete.Text) & " und " & Trim(LblZahlMNK.Text)
                        End If
                    End If
150:

                ' The deposit category needs no split: the owner, tenant, input tax, capital gains
                ' tax, solidarity and work field groups are all hidden and zeroed, and only the
                ' unit list stays visible.
                Case "K"
                    'kein Eigentümer vorhanden
                    'Kaution
                    LblZahlAufteilungBetr.Visible = False
                    ' HNumD is reset before each group even though it is still 0, so each group's
                    ' block has no dependency on the lines before it.
                    HNumD = 0
                    LblZahlENK.Visible = False
                    TxtZahlENK.Text = FunNumDru72(HNumD)
                    TxtZahlENK.Visible = False
                    LblZahlENKHilfe.Visible = False
                    LblZahlERueck1.Visible = False
                    TxtZahlERueck1.Text = FunNumDru72(HNumD)
                    TxtZahlERueck1.Visible = False
                    LblZahlERueck1Hilfe.Visible = False
                    LblZahlERueck2.Visible = False
                    TxtZahlERueck2.Text = FunNumDru72(HNumD)
                    TxtZahlERueck2.Visible = False
                    LblZahlERueck3.Visible = False
                    TxtZahlERueck3.Text = FunNumDru72(HNumD)
                    TxtZahlERueck3.Visible = False
                    LblZahlERueck4.Visible = False
                    TxtZahlERueck4.Text = FunNumDru72(HNumD)
                    TxtZahlERueck4.Visible = False
                    LblZahlESummeText.Visible = False
                    LblZahlESummeBetr.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlMKMiete.Visible = False
                    TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMKMiete.Visible = False
                    LblZahlMKMieteHilfe.Visible = False
                    LblZahlMGSMiete.Visible = False
                    TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMGSMiete.Visible = False
                    LblZahlMGSMieteHilfe.Visible = False
                    LblZahlMNK.Visible = False
                    TxtZahlMNK.Text = FunNumDru72(HNumD)
                    TxtZahlMNK.Visible = False
                    LblZahlMNKHilfe.Visible = False
                    LblZahlMSummeText.Visible = False
                    LblZahlMSummeBetr.Visible = False
                    LblZahlMMwStBetr.Visible = False
                    TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlMMwStBetr.Visible = False
                    LblZahlMMwStBetrHilfe.Visible = False
                    HNumD = 0
                    LblZahlVStProz.Visible = False
                    TxtZahlVStProz.Text = FunNumDru72(HNumD)
                    TxtZahlVStProz.Visible = False
                    LblZahlVStProzHilfe.Visible = False
                    LblZahlVStBetr.Visible = False
                    TxtZahlVStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlVStBetr.Visible = False
                    LblZahlVStBetrHilfe.Visible = False
                    LblZahlKESt.Visible = False
                    TxtZahlKESt.Text = FunNumDru72(HNumD)
                    TxtZahlKESt.Visible = False
                    LblZahlKEStHilfe.Visible = False
                    LblZahlSoli.Visible = False
                    TxtZahlSoli.Text = FunNumDru72(HNumD)
                    TxtZahlSoli.Visible = False
                    LblZahlSoliHilfe.Visible = False
                    LblZahlArbeit24.Visible = False
                    LblZahlArbeit24Hilfe.Visible = False
                    LblZahlArbeit2.Visible = False
                    TxtZahlArbeit2.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit2.Visible = False
                    LblZahlArbeit3.Visible = False
                    TxtZahlArbeit3.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit3.Visible = False
                    LblZahlArbeit4.Visible = False
                    TxtZahlArbeit4.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit4.Visible = False

                    ' The unit list is shown at its small size, so a unit can still be selected to
                    ' receive the deposit.
                    ButtonListViewEhtNr.Visible = True
                    ListViewEhtNr.Top = HListViewEhtNrTopKlein
                    ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                    ListViewEhtNr.Visible = True
                    LblZahlHinweis.Text = " Bei diesem HAUS6-Konto wird der Zahlungsbetrag der Wohnung als Kaution zugewiesen."
160:

                ' Expenses for a single unit: the owner and tenant splits are hidden, input tax is
                ' shown, and the three work and cost boxes are shown with zero amounts.
                Case "A"
                    'kein Eigentümer vorhanden
                    'Auslagen einer einzelnen Wohnung
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlENK.Visible = False
                    TxtZahlENK.Text = FunNumDru72(HNumD)
                    TxtZahlENK.Visible = False
                    LblZahlENKHilfe.Visible = False
                    LblZahlERueck1.Visible = False
                    TxtZahlERueck1.Text = FunNumDru72(HNumD)
                    TxtZahlERueck1.Visible = False
                    LblZahlERueck1Hilfe.Visible = False
                    LblZahlERueck2.Visible = False
                    TxtZahlERueck2.Text = FunNumDru72(HNumD)
                    TxtZahlERueck2.Visible = False
                    LblZahlERueck3.Visible = False
                    TxtZahlERueck3.Text = FunNumDru72(HNumD)
                    TxtZahlERueck3.Visible = False
                    LblZahlERueck4.Visible = False
                    TxtZahlERueck4.Text = FunNumDru72(HNumD)
                    TxtZahlERueck4.Visible = False
                    LblZahlESummeText.Visible = False
                    LblZahlESummeBetr.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlMKMiete.Visible = False
                    TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMKMiete.Visible = False
                    LblZahlMKMieteHilfe.Visible = False
                    LblZahlMGSMiete.Visible = False
                    TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMGSMiete.Visible = False
                    LblZahlMGSMieteHilfe.Visible = False
                    LblZahlMNK.Visible = False
                    TxtZahlMNK.Text = FunNumDru72(HNumD)
                    TxtZahlMNK.Visible = False
                    LblZahlMNKHilfe.Visible = False
                    LblZahlMSummeText.Visible = False
                    LblZahlMSummeBetr.Visible = False
                    LblZahlMMwStBetr.Visible = False
                    TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlMMwStBetr.Visible = False
                    LblZahlMMwStBetrHilfe.Visible = False
                    LblZahlKESt.Visible = False
                    TxtZahlKESt.Text = FunNumDru72(HNumD)
                    TxtZahlKESt.Visible = False
                    LblZahlKEStHilfe.Visible = False
                    LblZahlSoli.Visible = False
                    TxtZahlSoli.Text = FunNumDru72(HNumD)
                    TxtZahlSoli.Visible = False
                    LblZahlSoliHilfe.Visible = False

                    ' The VAT percentage comes from the per-account table TVKtoMwStProz, which is
                    ' indexed by account number, not by processing type.
                    LblZahlVStProz.Visible = True
                    TxtZahlVStProz.Visible = True
                    LblZahlVStProzHilfe.Visible = True
                    LblZahlVStBetr.Visible = True
                    HNumD = TVKtoMwStProz(HVKtoNr)
                    ' The percentage uses FunNumDru22, while every amount box uses FunNumDru72.
                    TxtZahlVStProz.Text = FunNumDru22(HNumD)
                    TxtZahlVStBetr.Visible = True
                    LblZahlVStBetrHilfe.Visible = True
                    'Vorsteuer bilden
                    Call SubZahlVorstBilden()
                    'ENP-24 1,0000000 Arbeitsstunden
                    'ENP-2 Reparatur und Versicherungen
                    'ENP-3 Betriebskosten
                    'ENP-4 Arbeitsstunden
                    HNumD = 0
                    ' The work and cost boxes are reset to 0 each time this category is chosen,
                    ' after the input tax has been formed.
                    LblZahlArbeit24.Visible = True
                    LblZahlArbeit24Hilfe.Visible = True
                    LblZahlArbeit2.Visible = True
                    TxtZahlArbeit2.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit2.Visible = True
                    LblZahlArbeit3.Visible = True
                    TxtZahlArbeit3.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit3.Visible = True
                    LblZahlArbeit4.Visible = True
                    TxtZahlArbeit4.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit4.Visible = True

                    ' The unit list stays visible, because the expense is booked to one selected
                    ' unit.
                    ButtonListViewEhtNr.Visible = True
                    ListViewEhtNr.Top = HListViewEhtNrTopKlein
                    ListViewEhtNr.Height = HListViewEhtNrHoeheKlein
                    ListViewEhtNr.Visible = True
                    ' The hint depends on the object's flag HObjEM, not on the unit's HEhtEM. If
                    ' HObjEM is neither "E" nor "M", the previous hint text remains.
                    If HObjEM = "E" Then
                        LblZahlHinweis.Text = " Bei den Auslagen, z.B. direkte Kosten für eine einzelne Wohnung, wird der Zahlungsbetrag dem Woh.-Eigentümer zugewiesen."
                    End If
                    If HObjEM = "M" Then
                        LblZahlHinweis.Text = " Bei den Auslagen, z.B. direkte Kosten für eine einzelne Wohnung, wird der Zahlungsbetrag dem Mieter zugewiesen."
                    End If
200:

                ' Transfers and private withdrawals are not linked to a unit. The unit menus are
                ' disabled, every entry group is hidden and zeroed, and the unit list itself is
                ' hidden.
                Case "U"
                    'Umbuchungen Verauslagung
                    MnuAnzEhtKtoAuszug.Enabled = False
                    MnuAnzEhtStamm.Enabled = False
                    MnuAnzObjAu.Enabled = True
                    HNumD = 0
                    LblZahlVStProz.Visible = False
                    TxtZahlVStProz.Text = FunNumDru72(HNumD)
                    TxtZahlVStProz.Visible = False
                    LblZahlVStProzHilfe.Visible = False
                    LblZahlVStBetr.Visible = False
                    TxtZahlVStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlVStBetr.Visible = False
                    LblZahlVStBetrHilfe.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlENK.Visible = False
                    TxtZahlENK.Text = FunNumDru72(HNumD)
                    TxtZahlENK.Visible = False
                    LblZahlENKHilfe.Visible = False
                    LblZahlERueck1.Visible = False
                    TxtZahlERueck1.Text = FunNumDru72(HNumD)
                    TxtZahlERueck1.Visible = False
                    LblZahlERueck1Hilfe.Visible = False
                    LblZahlERueck2.Visible = False
                    TxtZahlERueck2.Text = FunNumDru72(HNumD)
                    TxtZahlERueck2.Visible = False
                    LblZahlERueck3.Visible = False
                    TxtZahlERueck3.Text = FunNumDru72(HNumD)
                    TxtZahlERueck3.Visible = False
                    LblZahlERueck4.Visible = False
                    TxtZahlERueck4.Text = FunNumDru72(HNumD)
                    TxtZahlERueck4.Visible = False
                    LblZahlESummeText.Visible = False
                    LblZahlESummeBetr.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlMKMiete.Visible = False
                    TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMKMiete.Visible = False
                    LblZahlMKMieteHilfe.Visible = False
                    LblZahlMGSMiete.Visible = False
                    TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMGSMiete.Visible = False
                    LblZahlMGSMieteHilfe.Visible = False
                    LblZahlMNK.Visible = False
                    TxtZahlMNK.Text = FunNumDru72(HNumD)
                    TxtZahlMNK.Visible = False
                    LblZahlMNKHilfe.Visible = False
                    LblZahlMMwStBetr.Visible = False
                    TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlMMwStBetr.Visible = False
                    LblZahlMMwStBetrHilfe.Visible = False
                    LblZahlMSummeText.Visible = False
                    LblZahlMSummeBetr.Visible = False
                    LblZahlKESt.Visible = False
                    TxtZahlKESt.Text = FunNumDru72(HNumD)
                    TxtZahlKESt.Visible = False
                    LblZahlKEStHilfe.Visible = False
                    LblZahlSoli.Visible = False
                    TxtZahlSoli.Text = FunNumDru72(HNumD)
                    TxtZahlSoli.Visible = False
                    LblZahlSoliHilfe.Visible = False
                    LblZahlArbeit24.Visible = False
                    LblZahlArbeit24Hilfe.Visible = False
                    LblZahlArbeit2.Visible = False
                    TxtZahlArbeit2.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit2.Visible = False
                    LblZahlArbeit3.Visible = False
                    TxtZahlArbeit3.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit3.Visible = False
                    LblZahlArbeit4.Visible = False
                    TxtZahlArbeit4.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit4.Visible = False

                    ' Hiding both the unit list and its button stops a unit from being selected
                    ' for this category.
                    ButtonListViewEhtNr.Visible = False
                    ListViewEhtNr.Visible = False
                    ' Only types 48 and 49 reach this branch, so one of these two hints is always
                    ' set here.
                    If HVKtoVer = 48 Then
                        LblZahlHinweis.Text = " Umbuchungen sind Zahlungen zwischen den Bankverbindungen innerhalb eines Hauses und erscheinen nicht In der Abrechnung."
                    End If
                    If HVKtoVer = 49 Then
                        LblZahlHinweis.Text = " Privatentnahmen oder Privateinlagen bei Mietshäusern beeinflussen nicht die Abrechnung.  Ausgabenbeträge mit Minus-Vorzeichen."
                    End If

                ' Interest credits need no unit and have no input tax. Only the capital gains tax
                ' and solidarity boxes are shown, and they keep their current text.
                Case "E"
                    'Zinsgutschriften auf Entn-Tages-Konten, erfordert keine WE, Vorsteuer = 0.

                    MnuAnzEhtKtoAuszug.Enabled = False
                    MnuAnzEhtStamm.Enabled = False
                    MnuAnzObjAu.Enabled = True

                    ' Input tax, owner split and tenant split are hidden and zeroed, the same as
                    ' in the transfer branch.
                    HNumD = 0
                    LblZahlVStProz.Visible = False
                    TxtZahlVStProz.Text = FunNumDru72(HNumD)
                    TxtZahlVStProz.Visible = False
                    LblZahlVStProzHilfe.Visible = False
                    LblZahlVStBetr.Visible = False
                    TxtZahlVStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlVStBetr.Visible = False
                    LblZahlVStBetrHilfe.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlENK.Visible = False
                    TxtZahlENK.Text = FunNumDru72(HNumD)
                    TxtZahlENK.Visible = False
                    LblZahlENKHilfe.Visible = False
                    LblZahlERueck1.Visible = False
                    TxtZahlERueck1.Text = FunNumDru72(HNumD)
                    TxtZahlERueck1.Visible = False
                    LblZahlERueck1Hilfe.Visible = False
                    LblZahlERueck2.Visible = False
                    TxtZahlERueck2.Text = FunNumDru72(HNumD)
                    TxtZahlERueck2.Visible = False
                    LblZahlERueck3.Visible = False
                    TxtZahlERueck3.Text = FunNumDru72(HNumD)
                    TxtZahlERueck3.Visible = False
                    LblZahlERueck4.Visible = False
                    TxtZahlERueck4.Text = FunNumDru72(HNumD)
                    TxtZahlERueck4.Visible = False
                    LblZahlESummeText.Visible = False
                    LblZahlESummeBetr.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlMKMiete.Visible = False
                    TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMKMiete.Visible = False
                    LblZahlMKMieteHilfe.Visible = False
                    LblZahlMGSMiete.Visible = False
                    TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMGSMiete.Visible = False
                    LblZahlMGSMieteHilfe.Visible = False
                    LblZahlMNK.Visible = False
                    TxtZahlMNK.Text = FunNumDru72(HNumD)
                    TxtZahlMNK.Visible = False
                    LblZahlMNKHilfe.Visible = False
                    LblZahlMSummeText.Visible = False
                    LblZahlMSummeBetr.Visible = False
                    LblZahlMMwStBetr.Visible = False
                    TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlMMwStBetr.Visible = False
                    LblZahlMMwStBetrHilfe.Visible = False

                    ' These two boxes are made visible without being reset, so any amounts already
                    ' in them stay.
                    LblZahlKESt.Visible = True
                    TxtZahlKESt.Visible = True
                    LblZahlKEStHilfe.Visible = True
                    LblZahlSoli.Visible = True
                    TxtZahlSoli.Visible = True
                    LblZahlSoliHilfe.Visible = True
                    LblZahlArbeit24.Visible = False
                    LblZahlArbeit24Hilfe.Visible = False
                    LblZahlArbeit2.Visible = False
                    ' HNumD is still 0 here, so the hidden work boxes are also cleared.
                    TxtZahlArbeit2.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit2.Visible = False
                    LblZahlArbeit3.Visible = False
                    TxtZahlArbeit3.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit3.Visible = False
                    LblZahlArbeit4.Visible = False
                    TxtZahlArbeit4.Text = FunNumDru72(HNumD)
                    TxtZahlArbeit4.Visible = False

                    ' The unit list is hidden, since interest is booked at object level.
                    ButtonListViewEhtNr.Visible = False
                    ListViewEhtNr.Visible = False
                    LblZahlHinweis.Text = "Verbuchung von Zinsgutschriften auf Rücklagenkonten, Zahlungsbetrag = Nettozinsen, Kapitalertragsteuer und Soli werden darunter erfasst."

300:

                ' All other processing types: the owner and tenant splits and the tax boxes are
                ' hidden and zeroed, the input tax fields are shown, and the hint text is chosen
                ' by the type.
                Case "O"
                    MnuAnzEhtKtoAuszug.Enabled = False
                    MnuAnzEhtStamm.Enabled = False
                    MnuAnzObjAu.Enabled = True
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlENK.Visible = False
                    TxtZahlENK.Text = FunNumDru72(HNumD)
                    TxtZahlENK.Visible = False
                    LblZahlENKHilfe.Visible = False
                    LblZahlERueck1.Visible = False
                    TxtZahlERueck1.Text = FunNumDru72(HNumD)
                    TxtZahlERueck1.Visible = False
                    LblZahlERueck1Hilfe.Visible = False
                    LblZahlERueck2.Visible = False
                    TxtZahlERueck2.Text = FunNumDru72(HNumD)
                    TxtZahlERueck2.Visible = False
                    LblZahlERueck3.Visible = False
                    TxtZahlERueck3.Text = FunNumDru72(HNumD)
                    TxtZahlERueck3.Visible = False
                    LblZahlERueck4.Visible = False
                    TxtZahlERueck4.Text = FunNumDru72(HNumD)
                    TxtZahlERueck4.Visible = False
                    LblZahlESummeText.Visible = False
                    LblZahlESummeBetr.Visible = False
                    LblZahlAufteilungBetr.Visible = False
                    HNumD = 0
                    LblZahlMKMiete.Visible = False
                    TxtZahlMKMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMKMiete.Visible = False
                    LblZahlMKMieteHilfe.Visible = False
                    LblZahlMGSMiete.Visible = False
                    TxtZahlMGSMiete.Text = FunNumDru72(HNumD)
                    TxtZahlMGSMiete.Visible = False
                    LblZahlMGSMieteHilfe.Visible = False
                    LblZahlMNK.Visible = False
                    TxtZahlMNK.Text = FunNumDru72(HNumD)
                    TxtZahlMNK.Visible = False
                    LblZahlMNKHilfe.Visible = False
                    LblZahlMSummeText.Visible = False
                    LblZahlMSummeBetr.Visible = False
                    LblZahlMMwStBetr.Visible = False
                    TxtZahlMMwStBetr.Text = FunNumDru72(HNumD)
                    TxtZahlMMwStBetr.Visible = False
                    LblZahlMMwStBetrHilfe.Visible = False
                    LblZahlKESt.Visible = False
                    TxtZahlKESt.Text = FunNumDru72(HNumD)
                    TxtZahlKESt.Visible = False
                    LblZahlKEStHilfe.Visible = False
                    LblZahlSoli.Visible = False
                    TxtZahlSoli.Text = FunNumDru72(HNumD)
                    TxtZahlSoli.Visible = False
                    LblZahlSoliHilfe.Visible = False

                    LblZahlVStProz.Visible = True
                    TxtZahlVStProz.Visible = True
                    LblZahlVStProzHilfe.Visible = True
                    ' The VAT percentage is prefilled from TVKtoMwStProz, as in the A branch.
                    HNumD = TVKtoMwStProz(HVKtoNr)
                    TxtZahlVStProz.Text = FunNumDru22(HNumD)
                    LblZahlVStBetr.Visible = True
                    TxtZahlVStBetr.Visible = True
                    LblZahlVStBetrHilfe.Visible = True
                    'Vorsteuer bilden
                    Call SubZahlVorstBilden()
                    ' Unlike the A branch, the work and cost boxes are shown without being reset,
                    ' so they keep their current text.
                    LblZahlArbeit24.Visible = True
                    LblZahlArbeit24Hilfe.Visible = True
                    LblZahlArbeit2.Visible = True
                    TxtZahlArbeit2.Visible = True
                    LblZahlArbeit3.Visible = True
                    TxtZahlArbeit3.Visible = True
                    LblZahlArbeit4.Visible = True
                    TxtZahlArbeit4.Visible = True

                    ' The unit list is hidden, since these bookings apply to the whole object.
                    ButtonListViewEhtNr.Visible = False
                    ListViewEhtNr.Visible = False
                    ' Types 42, 44, 46 and 55 get the reserve-withdrawal hint, and types 51, 52,
                    ' 53 and 56 the reserve-income hint.
                    If HVKtoVer = 42 Or HVKtoVer = 44 Or HVKtoVer = 46 Or HVKtoVer = 55 Then
                        LblZahlHinweis.Text = "Rücklagenentnahmen, z.B. Reparaturen, fließen In die Rücklagenenwicklung. Zahlungsbetrag In der Regel mit Minus-Vorzeichen."
                    End If
                    If HVKtoVer = 51 Or HVKtoVer = 52 Or HVKtoVer = 53 Or HVKtoVer = 56 Then
                        LblZahlHinweis.Text = "Diese Verarbeitungsart gilt für sonstige Erträge, die der Rücklage zufließen, z.B. Mieteinkünfte der WEG-Gemeinschaft."
                    End If
                    ' For type 40 the hint depends on HObjEM. If the flag is neither "E" nor "M",
                    ' the earlier hint text is kept.
                    If HVKtoVer = 40 Then
                        If HObjEM = "E" Then
                            LblZahlHinweis.Text = "Der Zahlungsbetrag wird nicht auf die Woh.-Eigentümer aufgeteilt, z.B. sind die Beträge bereits in der letzten Abrechnung aufgeteilt worden."
                        End If
                        If HObjEM = "M" Then
                            LblZahlHinweis.Text = "Der Zahlungsbetrag wird nicht auf die Mieter aufgeteilt und ist vom Vermieter zu tragen, z.B. Reparaturen. Ausgabenbeträge mit Minus-Vorzeichen."
                        End If
                    End If
                    ' And binds tighter than Or, so this reads as 1 to 26, or 28, or 61 to 63. For
                    ' example, 27 fails here and is caught by the next test, while 28 passes.
                    If HVKtoVer >= 1 And HVKtoVer <= 26 Or HVKtoVer = 28 Or HVKtoVer >= 61 And HVKtoVer <= 63 Then
                        LblZahlHinweis.Text = "Bei diesem HAUS6-Konto wird der Zahlungsbetrag in der Abrechnung gemäß Verteilerschlüssel aufgeteilt.   Ausgabenbeträge mit Minus-Vorzeichen."
                    End If
                    ' A type that reaches O but matches none of these tests (for example 29 or 34)
                    ' leaves LblZahlHinweis with the previous account's text.
                    If HVKtoVer = 27 Then
                        LblZahlHinweis.Text = "Bei diesem HAUS6-Konto wird der Zahlungsbetrag vor der Abrechnung manuell auf die Wohnungen aufgeteilt, z.B. Heizung nach Abrechnungsdienst; Ausgabenbeträge mit Minus."
                    End If
            End Select
        Catch exc As Exception
            ' Err.Erl gives the last numeric label passed (20, 22, 100, 120, 150, 160, 200 or
            ' 300), which narrows down where the error happened.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubZahlVKto!" & vbCrLf &
                "Fehlerzeile = " & CStr(Err.Erl)
            ' The message is built in HSubFehlerText1 before this call, so SubFehlermeldung has
            ' the text ready when it runs.
            SubFehlermeldung()
            ' FileClose with no arguments closes every file opened through FileOpen, including an
            ' open DNr6Eht. End then terminates the whole application, so any error here ends the
            ' program.
            FileClose()
            End
        End Try
    End Sub
#End Region

End Class
