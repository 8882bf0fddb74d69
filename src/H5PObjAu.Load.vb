' Sets up the expense view for houses and deletes the payments the user selects in it. The Load
' handler copies the colours, size, menu captions and menu-strip layout from Haus6Start so this
' form looks like the main window. It then lays out the controls top to bottom, each placed from
' the position and size of the one above. Last, it fills the house list, unless Haus6Start has no
' house yet. SubObjAuLoe reads the payment identifier from the last column of ListViewAnzeige,
' deletes the selected payments one at a time, and then rebuilds the view.
Option Explicit On
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    Private Sub H5PObjAu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Response As MsgBoxResult
10:
        ' Every error in the load goes to the Catch, which reports Err.Erl. That value is the last
        ' numeric label passed (the bare 10, 410 and 570 labels), so these labels show where a
        ' failure happened.
        Try
            ForeColor = Haus6Start.ForeColor
            BackColor = Haus6Start.BackColor
            Width = Haus6Start.Width
            Height = Haus6Start.Height
            ' SetBounds puts the form at the top-left corner at the same size as Haus6Start; the
            ' Width and Height lines above already set that size.
            SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
            ' KeyPreview lets the form's own key handlers see keystrokes before the focused
            ' control gets them.
            KeyPreview = True
            SubBsFelderAkt()
            ' The menu captions are copied one by one from Haus6Start so both forms show the same
            ' wording. A menu item added here must also be copied here, or it keeps its designer
            ' text.
            MnuSt.Text = Haus6Start.MnuSt.Text
            MnuStObj.Text = Haus6Start.MnuStObj.Text
            MnuStVKto.Text = Haus6Start.MnuStVKto.Text
            MnuStEht.Text = Haus6Start.MnuStEht.Text
            MnuStAnw.Text = Haus6Start.MnuStAnw.Text
            MnuStAnz.Text = Haus6Start.MnuStAnz.Text
            MnuStTermigO.Text = Haus6Start.MnuStTermigO.Text
            MnuStWordgO.Text = Haus6Start.MnuStWordgO.Text
            MnuBuch.Text = Haus6Start.MnuBuch.Text
            MnuBuchSolla.Text = Haus6Start.MnuBuchSolla.Text
            MnuBuchSollO.Text = Haus6Start.MnuBuchSollO.Text
            MnuBuchSollm.Text = Haus6Start.MnuBuchSollm.Text
            MnuBuchSollKaut.Text = Haus6Start.MnuBuchSollKaut.Text
            MnuBuchZahl.Text = Haus6Start.MnuBuchZahl.Text
            MnuBuchLoe.Text = Haus6Start.MnuBuchBuLoe.Text
            MnuBuchAltDatLoe.Text = Haus6Start.MnuBuchAltDatLoe.Text
            MnuAus.Text = Haus6Start.MnuAus.Text
            MnuAusJour.Text = Haus6Start.MnuAusJour.Text
            MnuAusEinzM.Text = Haus6Start.MnuAusEinzM.Text
            MnuAusEinzE.Text = Haus6Start.MnuAusEinzE.Text
            MnuAusAusl.Text = Haus6Start.MnuAusAusl.Text
            MnuAusKaut.Text = Haus6Start.MnuAusKaut.Text
            MnuAusObjAu.Text = Haus6Start.MnuAusObjAu.Text
            MnuAusEinUeb.Text = Haus6Start.MnuAusEinUeb.Text
            MnuAusVorSt.Text = Haus6Start.MnuAusVorSt.Text
            ' Same caption, but the name on Haus6Start is spelled differently, so a search for one
            ' name will not find the other.
            MnuAusMWSt.Text = Haus6Start.MnuAusMwSt.Text 'unterschiedliche Namen
            MnuAusKonto.Text = Haus6Start.MnuAusKonto.Text
            MnuAusSaldogO.Text = Haus6Start.MnuAusSaldogO.Text
            MnuAusSaldoaO.Text = Haus6Start.MnuAusSaldoaO.Text
            MnuAusMahn.Text = Haus6Start.MnuAusMahn.Text
            MnuAusVermo.Text = Haus6Start.MnuAusVermo.Text
            MnuAbr.Text = Haus6Start.MnuAbr.Text
            MnuAbrManA.Text = Haus6Start.MnuAbrManA.Text
            MnuAbrAbr.Text = Haus6Start.MnuAbrAbr.Text
            MnuAbrWPla.Text = Haus6Start.MnuAbrWPla.Text
            MnuSich.Text = Haus6Start.MnuSich.Text
            MnuSichSich1.Text = Haus6Start.MnuSichSich1.Text
            MnuSichSich2.Text = Haus6Start.MnuSichSich2.Text
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            MenuStrip1.Width = Haus6Start.MenuStrip1.Width
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            ' The menu font is taken from the label LblBsFontMenus on Haus6Start, which serves
            ' only as the holder of the font; MenuStrip2 below uses the same one.
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True
            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor
            MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip2.ShowItemToolTips = True
            '>>>
            HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuAusObjAu.Text
            ' HProgBez must be set before SubMeTextProgBezAnw runs, because the title is read from
            ' HMeTextProgBezAnw right after the call.
            SubMeTextProgBezAnw()
            Text = HMeTextProgBezAnw
            Icon = Haus6Start.Icon
            '>>>
            MnuSt.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuBuch.BackColor = Haus6Start.MenuStrip1.BackColor
            ' Only the Aus menu gets the yellow logo colour; the other top-level menus keep the
            ' strip colour. MnuAusObjAu, whose caption forms the window title, sits under this
            ' menu.
            MnuAus.BackColor = Haus6Start.LblFarbeGelbH6Logo.BackColor  'Siehe Mitte oben
            MnuAbr.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuSich.BackColor = Haus6Start.MenuStrip1.BackColor
            MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor
            LblObjAuUeb1.Left = HZeroI16
            ' The heading sits HH6 below MenuStrip2. Every control further down is placed from
            ' this chain of Top values, so a height change here moves all of them.
            LblObjAuUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblObjAuUeb1.Height = HH24
            LblObjAuUeb1.Width = MenuStrip2.Width - HW3
            LblObjAuUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObjAuUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            LblObjAuUeb1.Text = "Ausgaben für das Haus."
            '>>>410.
410:
            ' The house list has a full and a small height, and it starts at the small one. The
            ' Voll value is stored for other code to use when it enlarges the list.
            HListViewObjNrHoeheVoll = HH300
            HListViewObjNrHoeheKlein = HH120
            HListViewObjNrMaxAnz = 4
            ListViewObjNr.Left = HZeroI16
            ListViewObjNr.Top = LblObjAuUeb1.Top + LblObjAuUeb1.Height + HH3
            ListViewObjNr.Height = HListViewObjNrHoeheKlein
            ListViewObjNr.Width = HW360 + HW18
            '>>>
            HListViewVKtoNrHoeheVoll = HH300
            ' The account list copies the house list's current small height so the two lists sit
            ' side by side with equal height.
            HListViewVKtoNrHoeheKlein = ListViewObjNr.Height
            ListViewVKtoNr.Left = ListViewObjNr.Left + ListViewObjNr.Width + HW6
            ListViewVKtoNr.Top = ListViewObjNr.Top
            ListViewVKtoNr.Height = HListViewVKtoNrHoeheKlein
            ' The account list takes the rest of the heading's width after the house list and the
            ' HW6 gap, so together they fill the same width as the heading.
            ListViewVKtoNr.Width = LblObjAuUeb1.Width - ListViewObjNr.Width - HW6

            'Übersicht Zahlungen
            '>>>300
            GroupObjAuAnzeige.Left = HZeroI16
            ' The display-choice group starts HH6 below the two lists, measured from the house
            ' list's small height. If the list is enlarged later, this position is not recomputed
            ' here.
            GroupObjAuAnzeige.Top = ListViewObjNr.Top + ListViewObjNr.Height + HH6
            GroupObjAuAnzeige.Height = HH48
            GroupObjAuAnzeige.Width = LblObjAuUeb1.Width
            GroupObjAuAnzeige.BackColor = Color.White

            'Rahmen Radiobutton Konten
            RadioObjAuEinKonto.Left = HW24
            RadioObjAuEinKonto.Top = HH21
            RadioObjAuEinKonto.Height = HH24
            RadioObjAuEinKonto.BackColor = Color.WhiteSmoke
            ' The all-accounts option starts HW6 to the right of the single-account option, using
            ' whatever width that option already has from the designer.
            RadioObjAuAlleKonten.Left = RadioObjAuEinKonto.Left + RadioObjAuEinKonto.Width + HW6
            RadioObjAuAlleKonten.Top = RadioObjAuEinKonto.Top
            RadioObjAuAlleKonten.Height = RadioObjAuEinKonto.Height
            RadioObjAuAlleKonten.BackColor = Color.WhiteSmoke
            '>>>
            'Datum von bis oder Abrechnungsmonat von bis -
            'immer diese Werte anzeigen. Ausnahme: Alle Sachkonten
            GroupObjAuDatumAbMo.Left = HZeroI16
            GroupObjAuDatumAbMo.Top = GroupObjAuAnzeige.Top + GroupObjAuAnzeige.Height + HH3
            ' The frame is HH66 + HH18 high so it holds two rows: the date range and, below it,
            ' the billing-month range.
            GroupObjAuDatumAbMo.Height = HH66 + HH18
            GroupObjAuDatumAbMo.Width = LblObjAuUeb1.Width
            GroupObjAuDatumAbMo.BackColor = Color.White
            'Rahmen Radiobutton alle Datum
            RadioObjAuDatum.Left = HW24
            RadioObjAuDatum.Top = HH24
            RadioObjAuDatum.Height = HH24
            RadioObjAuDatum.Width = HW280
            RadioObjAuDatum.BackColor = Color.WhiteSmoke
            ' Going left to right, the date row is option, from-picker, "bis" label, to-picker,
            ' refresh button and a narrow help label. Each element's Left is the previous
            ' element's Left plus its Width.
            DTPObjAuDatumVon.Left = RadioObjAuDatum.Left + RadioObjAuDatum.Width
            DTPObjAuDatumVon.Top = RadioObjAuDatum.Top
            DTPObjAuDatumVon.Height = HH24
            DTPObjAuDatumVon.Width = HW126
            ' ShowCheckBox lets the user leave a bound of the range unticked. The format is
            ' day.month.year for this row and month.year for the month row.
            DTPObjAuDatumVon.ShowCheckBox = True
            DTPObjAuDatumVon.CustomFormat = "dd.MM.yyyy"
            LblObjAuDatumBis.Left = DTPObjAuDatumVon.Left + DTPObjAuDatumVon.Width + HW3
            LblObjAuDatumBis.Top = RadioObjAuDatum.Top
            LblObjAuDatumBis.Height = HH24
            LblObjAuDatumBis.Width = HW57
            LblObjAuDatumBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            DTPObjAuDatumBis.Left = LblObjAuDatumBis.Left + LblObjAuDatumBis.Width + HW3
            DTPObjAuDatumBis.Top = DTPObjAuDatumVon.Top
            DTPObjAuDatumBis.Height = DTPObjAuDatumVon.Height
            DTPObjAuDatumBis.Width = DTPObjAuDatumVon.Width
            DTPObjAuDatumBis.ShowCheckBox = True
            DTPObjAuDatumBis.CustomFormat = "dd.MM.yyyy"
            ButtonObjAuDatumAnzNeu.Left = DTPObjAuDatumBis.Left + DTPObjAuDatumBis.Width
            ButtonObjAuDatumAnzNeu.Top = DTPObjAuDatumBis.Top
            ButtonObjAuDatumAnzNeu.Height = DTPObjAuDatumBis.Height
            ButtonObjAuDatumAnzNeu.Width = HW126
            ButtonObjAuDatumAnzNeu.Text = "Anzeige neu"
            ButtonObjAuDatumAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonObjAuDatumAnzNeu.ForeColor = Color.Black
            LblObjAuDatumBisHilfe.Left = ButtonObjAuDatumAnzNeu.Left + ButtonObjAuDatumAnzNeu.Width
            LblObjAuDatumBisHilfe.Top = DTPObjAuDatumBis.Top
            LblObjAuDatumBisHilfe.Height = DTPObjAuDatumBis.Height
            LblObjAuDatumBisHilfe.Width = HW18
            'Rahmen Radiobutton Monat
            RadioObjAuAbMo.Left = RadioObjAuDatum.Left
            RadioObjAuAbMo.Top = RadioObjAuDatum.Top + RadioObjAuDatum.Height + HH6
            RadioObjAuAbMo.Height = RadioObjAuDatum.Height
            RadioObjAuAbMo.Width = RadioObjAuDatum.Width
            RadioObjAuAbMo.BackColor = Color.WhiteSmoke
            ' The month row reuses the Left and Width values of the date row, so the columns of
            ' the two rows line up.
            DTPObjAuAbMoVon.Left = DTPObjAuDatumVon.Left
            DTPObjAuAbMoVon.Top = RadioObjAuAbMo.Top
            DTPObjAuAbMoVon.Height = DTPObjAuDatumVon.Height
            DTPObjAuAbMoVon.Width = DTPObjAuDatumVon.Width
            DTPObjAuAbMoVon.ShowCheckBox = True
            DTPObjAuAbMoVon.CustomFormat = "MM.yyyy"
            LblObjAuAbMoBis.Left = LblObjAuDatumBis.Left
            LblObjAuAbMoBis.Top = RadioObjAuAbMo.Top
            LblObjAuAbMoBis.Height = LblObjAuDatumBis.Height
            LblObjAuAbMoBis.Width = LblObjAuDatumBis.Width
            LblObjAuAbMoBis.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
            DTPObjAuAbMoBis.Left = DTPObjAuDatumBis.Left
            DTPObjAuAbMoBis.Top = DTPObjAuAbMoVon.Top
            DTPObjAuAbMoBis.Height = DTPObjAuDatumVon.Height
            DTPObjAuAbMoBis.Width = DTPObjAuDatumVon.Width
            DTPObjAuAbMoBis.ShowCheckBox = True
            DTPObjAuAbMoBis.CustomFormat = "MM.yyyy"
            ButtonObjAuAbMoAnzNeu.Left = DTPObjAuAbMoBis.Left + DTPObjAuAbMoBis.Width
            ButtonObjAuAbMoAnzNeu.Top = DTPObjAuAbMoBis.Top
            ButtonObjAuAbMoAnzNeu.Height = DTPObjAuDatumBis.Height
            ButtonObjAuAbMoAnzNeu.Width = ButtonObjAuDatumAnzNeu.Width
            ButtonObjAuAbMoAnzNeu.Text = "Anzeige neu"
            ButtonObjAuAbMoAnzNeu.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonObjAuAbMoAnzNeu.ForeColor = Color.Black
            LblObjAuAbMoBisHilfe.Left = ButtonObjAuAbMoAnzNeu.Left + ButtonObjAuAbMoAnzNeu.Width
            LblObjAuAbMoBisHilfe.Top = DTPObjAuAbMoBis.Top
            LblObjAuAbMoBisHilfe.Height = ButtonObjAuDatumAnzNeu.Height
            LblObjAuAbMoBisHilfe.Width = HW18
            LblObjAuAbMoBisHilfe.BackColor = Color.White

            '>>>199
            ListViewAnzeige.Left = HZeroI16
            ListViewAnzeige.Top = GroupObjAuDatumAbMo.Top + GroupObjAuDatumAbMo.Height + HH3
            ListViewAnzeige.Height = HH300
            ListViewAnzeige.Width = LblObjAuUeb1.Width
            ' The warning group is hidden at first and placed inside the area of ListViewAnzeige,
            ' offset HW200 across and HH39 down, so when shown it lies over the list.
            GroupWarnung.Left = ListViewAnzeige.Left + HW200
            GroupWarnung.Top = ListViewAnzeige.Top + HH39
            GroupWarnung.Height = HH180
            GroupWarnung.Width = HW520 + HW33
            GroupWarnung.ForeColor = Color.Red
            GroupWarnung.Visible = False
            LblWarnung1.Left = HW6
            LblWarnung1.Top = HH24
            LblWarnung1.Height = HH24
            LblWarnung1.Width = HW520
            LblWarnung1.ForeColor = Color.Black
            LblWarnung2.Left = LblWarnung1.Left
            ' Each of the four warning labels starts at the bottom of the one above, with no gap;
            ' the OK button follows HH9 below the last one.
            LblWarnung2.Top = LblWarnung1.Top + LblWarnung1.Height
            LblWarnung2.Height = LblWarnung1.Height
            LblWarnung2.Width = LblWarnung1.Width
            LblWarnung2.ForeColor = LblWarnung1.ForeColor
            LblWarnung3.Left = LblWarnung1.Left
            LblWarnung3.Top = LblWarnung2.Top + LblWarnung2.Height
            LblWarnung3.Height = LblWarnung1.Height
            LblWarnung3.Width = LblWarnung1.Width
            LblWarnung3.ForeColor = LblWarnung1.ForeColor
            LblWarnung4.Left = LblWarnung1.Left
            LblWarnung4.Top = LblWarnung3.Top + LblWarnung3.Height
            LblWarnung4.Height = LblWarnung1.Height
            LblWarnung4.Width = LblWarnung1.Width
            LblWarnung4.ForeColor = LblWarnung1.ForeColor
            ButtonWarnungOK.Left = HW165
            ButtonWarnungOK.Top = LblWarnung4.Top + LblWarnung4.Height + HH9
            ButtonWarnungOK.Height = LblWarnung1.Height + HH3
            ButtonWarnungOK.Width = HW105
            ButtonWarnungOK.Text = "OK"
            ButtonWarnungOK.BackColor = Haus6Start.LblColorLeave.BackColor
            ButtonWarnungOK.ForeColor = Color.Black

            '----------------------------------

            '>>>570.
570:
            ' An empty house list on Haus6Start means no house has been saved. The form then shows
            ' the hint and leaves Load, so SubListViewObjNrFuellen is not called and the lists
            ' stay empty.
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                Response = MsgBox("Noch kein Haus gespeichert !" & vbCrLf & _
                                  "Nur Aufruf" & vbCrLf & _
                                  ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & _
                                  ">Häuser bearbeiten<" & vbCrLf & _
                                  ">Haus erfassen< " & vbCrLf & _
                                  "möglich !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If

            ' Filling the house list comes last, after the layout is done, so the list is filled
            ' at its final size and position.
            SubListViewObjNrFuellen()

        Catch ex As Exception
            ' On any failure the error text and Err.Erl are passed on through the shared
            ' HSubFehlerText1. FileClose then closes all files opened with FileOpen, and End stops
            ' the whole application, not just this form.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.Load !" & vbCrLf & _
                              "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Z1 to Z4, HText1 and LVItemAnzeige are not declared in this routine, so they are shared with
    ''' the other routines of the program. A call made in between can change their values.
    ''' </summary>
    Private Sub SubObjAuLoe()
        Dim Response As MsgBoxResult
        Try
            '>>>100
            'Primary Key gelöscht = Nummer, stattdessen eindeutige laufende Nummer
            '100 nur der Vollst.
            '200 Mit Prio "Primary Key"
            '>>>100
100:
            ' Counts only the selected rows whose last column is numeric. Only the date row of a
            ' payment holds its number there, so other selected rows are ignored. Example: three
            ' rows selected, two of them date rows, gives Z4 = 2.
            Z4 = 0 'Max. Anzahl Zahlungsatz nur von der Datums-Zeile
            For Each LVItemAnzeige In ListViewAnzeige.SelectedItems
                '>>>Sonst gewisse Zahlenelemente in Spalte ausstehend
                '   als Löschdatum bzw. Zahlsatznummer/Nr fehlerhaft interpretiert
107:
                HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                If IsNumeric(HText1) Then
                    Z4 = Z4 + 1
                End If
            Next LVItemAnzeige

            ' If no date row is selected, the routine only shows a hint and ends, and nothing is
            ' deleted.
            If Z4 = 0 Then
                Response = MsgBox("keine Zahlung zum Löschen markiert !" & vbCrLf & _
                                  "Die Zahlung wird in der Datums-Zeile zum Löschen markiert !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' The question shows the count of date rows, for example " 2 Zahlungen löschen ?", not
            ' the number of selected rows.
            HText1 = Space(1) & Z4 & " Zahlungen löschen ?"
            Response = MsgBox(HText1, MsgBoxStyle.YesNo + MsgBoxStyle.Question, HProgBez)
            If Response = MsgBoxResult.No Then Exit Sub

            ' Z2 counts every selected row, including rows that are not date rows. Each pass of
            ' the outer loop deletes at most one payment, so passes after the last date row find
            ' nothing and do nothing.
            Z2 = ListViewAnzeige.SelectedItems.Count

            '>>>180
            'Kopie aus SubZahlLoeBu auszugsweise
            For Z3 = 1 To Z2
                ' Each pass scans from the top for the first selected row with a numeric last
                ' column. Rows that are not date rows stay selected but fail the IsNumeric test,
                ' so the scan moves past them.
                For Z1 = 0 To ListViewAnzeige.Items.Count - 1 '0-Basis
                    '>>>180
180:
                    If ListViewAnzeige.Items(Z1).Selected Then
                        'ohne GlobalAbsatz1
                        LVItemAnzeige = ListViewAnzeige.Items(Z1)
                        HText1 = LVItemAnzeige.SubItems(ListViewAnzeige.Columns.Count - 1).Text
                        '>>>
                        'Sonst gewisse Zahlenelemente in Spalte ausstehend
                        'als Löschdatum bzw. Zahlsatznummer/Nr fehlerhaft interpretiert
                        If IsNumeric(HText1) Then
                            ' HZalSatzNr hands the payment number to SubZAL61626364Loeschen
                            ' through a shared field; it has to be set before the call.
                            HZalSatzNr = HText1
                            SubZAL61626364Loeschen()
                            'without this it is difficult get correct index.
                            ListViewAnzeige.Items(Z1).Remove() 'aus Anzeige löschen!
                            ' Leaving the inner loop right after Remove means the row indexes,
                            ' which have shifted, are never used again. The next pass starts again
                            ' at index 0 with the list as it now is.
                            Exit For
                        End If
                    End If
                Next Z1
            Next Z3
            ' After the deletions the display is rebuilt by SubListViewAufbauStart, so sums and
            ' rows that depended on the deleted payments are shown again from the data that
            ' remains.
            SubListViewAufbauStart()

        Catch ex As Exception
            'Err.Erl: Error Line = Fehlerzeile
            HSubFehlerText1 = "Fehler in der " & _
                              "Routine " & Name & ".SubObjAuLoe, Fehlerzeile = " & Err.Erl
            ' As in Load, an error reports Err.Erl from the last label passed (100, 107 or 180),
            ' closes the open files and ends the application.
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub


End Class
