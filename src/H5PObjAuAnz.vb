' Lists the payments booked to one HAUS6 account for the current house and adds them up in a
' ListView. On load the form copies its colours, size and menu layout from Haus6Start.
' SubListViewObjNrStart then checks the account and house numbers, loads the house and account
' master data, and scans every ZAL record, keeping the numbers of the records that match in
' TVKtoZALSatzNr. SubListViewAufbauStart reads those records again, adds one row for each and a
' grey sum row, and sorts by the hidden first column through CompareByColumnA. Both steps share
' the account number, dates and records through module-level variables, so they must run in this
' order.
Option Strict Off
Option Explicit On
Public Class H5PObjAuAnz
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reused for each row added in SubListViewAufbauStart; it refers to the row added last.
    ''' </summary>
    Dim LVItemAnzeige As System.Windows.Forms.ListViewItem 'Werte für das Formular

    ''' <summary>
    ''' Running total of HZalAus over the listed payments. It is reset to 0 before each rebuild and
    ''' shown in the sum row.
    ''' </summary>
    Private HSuVKtoBetr As Decimal
    Private HTVKtoMaxAnzahl As Integer = 2000
    ''' <summary>
    ''' Record numbers of matching ZAL records, filled from index 1 upward. A value of 0 marks a
    ''' free slot, and index 0 is never used because both loops start at 1.
    ''' </summary>
    Dim TVKtoZALSatzNr(HTVKtoMaxAnzahl) As Integer

    ''' <summary>
    ''' These month-year texts are used only in the heading label.
    ''' </summary>
    Private HEingabeAbMoVonString As String
    Private HEingabeAbMoBisString As String

    ''' <summary>
    ''' Checks the inputs and collects the numbers of matching payment records. Load calls
    ''' SubListViewAufbauStart right after this method, even when it exits early.
    ''' </summary>
    Public Sub SubListViewObjNrStart()
        Try
30:
            ' Account numbers outside 1 to 99 end the method before any file is read.
            If HUebergabeVKtoNr < 1 Or HUebergabeVKtoNr > 99 Then
                MsgBox("HAUS6-Konto-Nr. von 1 - 99 !", MsgBoxStyle.Critical, "HAUS6.17.1 Test  ")
                Exit Sub
            End If
            ' ------------------------------------
130:
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If

            ' Reads the house record, then closes the file at once. Every file read in this form
            ' is opened and closed around a single record.
            Call SubObj6Open()
            Call SubObj6GetH()
            FileClose(DNr6Obj)
            ' -----------------
            ReDim TVKtoZALSatzNr(HTVKtoMaxAnzahl)
210:        'VKto-Stammdaten Satz laden
            ' SubVKtoTLaden sets HTVKtoGeladen. Without the account master data the list is
            ' emptied and nothing is collected.
            Call SubVKtoTLaden()
            If HTVKtoGeladen = False Then
                MsgBox("Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" & vbCrLf _
                     & "Keine weitere Verarbeitung möglich !", MsgBoxStyle.Critical, HProgBez)
                ListViewAnzeige.Items.Clear()
                Exit Sub
            End If

220:        'Abr. Monate erstellen und checken
            ' The range starts on the first day of the month after HObjlNKAbr. For example, 15
            ' March becomes 15 April here, and DateSerial then sets the day to 1.
            HEingabeAbMoVonDate = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, CDate(HObjlNKAbr)) '07.01.2009
            HEingabeAbMoVonDate = DateSerial(HEingabeAbMoVonDate.Year, HEingabeAbMoVonDate.Month, 1)
            HEingabeAbMoVonString = HEingabeAbMoVonDate.ToString
            ' Mid(…, 4, 7) keeps characters 4 to 10 of the date text; for a TT.MM.JJJJ style text
            ' this is the MM.JJJJ part.
            HEingabeAbMoVonString = Mid(HEingabeAbMoVonString, 4, 7)
            '
230:
            ' The end of the range comes from the MM.JJJJ part of HTagesDatumTTMMJJJJ, converted
            ' with CDate.
            HEingabeAbMoBisDate = CDate(Mid(HTagesDatumTTMMJJJJ, 4, 7))
            HEingabeAbMoBisString = HEingabeAbMoBisDate.ToString
            HEingabeAbMoBisString = Mid(HEingabeAbMoBisString, 4, 7)
            '
            ' Wenn das Objekt-Anfangsmonat nKA größer ALS DAS EIN-Abmonat, dann Abbruch!
            If HEingabeAbMoBisDate < HEingabeAbMoVonDate Then
                ' When the end month lies before the start month, nothing is collected.
                MsgBox("Abrechnungsmonate von-bis prüfen !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

            ' ---------------
420:
            ' The heading shows the account number, its short name and the month range.
            HText3 = " Zahlungen anzeigen für das Konto Nr. " & CStr(HUebergabeVKtoNr) & Space(1) _
               & Trim(TVKtoKurz(HUebergabeVKtoNr))
            HText3 = HText3 & ", Abrechnungs-Monate " & HEingabeAbMoVonString _
                & " bis " & HEingabeAbMoBisString
            LblObjAuAnzUeb1.Text = HText3
            ListViewAnzeige.Items.Clear()
            ' The wait cursor stays on for the whole scan and is reset after the loop.
            Cursor = Cursors.WaitCursor
            ' -----------------------
            ' Objekt-Zahlungen ermitteln
500:
            ' -----------------------
            '
            Call SubZal6Open()
            ' The record count is the file length divided by the record length; for example, 12000
            ' bytes at 120 bytes per record gives 100 records.
            IndZalEnd = FileLen(Haus6DatenLw & HDatei36 & "ZAL") / HZal6SatzLen
            FileClose(DNr6Zal)
            ' ----------------
            For IndZalAnf = 1 To IndZalEnd
                ' Each record is read by its number through HZalSatzNr, and the file is reopened
                ' and closed for every record.
                HZalSatzNr = IndZalAnf
                Call SubZal6Open()
                Call SubZal6GetH()
                FileClose(DNr6Zal)
                ' -----------------
                If HZalSKZ = "ZAL61" Then '           andere Zahlungssätze weglassen
                    If HZalVKtoNr = HUebergabeVKtoNr Then
                        HZalAbMoDate = CDate(HZalAbMo)
                        ' -----------------
                        If HZalAbMoDate < HEingabeAbMoVonDate Then GoTo WeiterZal
                        If HZalAbMoDate > HEingabeAbMoBisDate Then GoTo WeiterZal
                        '
600:
                        ' Stores the record number in the first free slot. When all
                        ' HTVKtoMaxAnzahl slots are taken, the record is not stored.
                        For Z1 = 1 To HTVKtoMaxAnzahl
                            If TVKtoZALSatzNr(Z1) = 0 Then
                                TVKtoZALSatzNr(Z1) = HZalSatzNr
                                Exit For
                            End If
                        Next Z1
                    End If
                End If
WeiterZal:
            Next IndZalAnf
            Cursor = Cursors.Default

        Catch ex As Exception
            ' Err.Erl gives the last numeric line label passed, for example 500 during the scan,
            ' so the message names the step. End then ends the whole application after
            ' SubFehlermeldung.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewObjNrStart !" _
                             & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Applies the fonts set on Haus6Start to the menu, both heading labels and the list.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font

        LblObjAuAnzUeb1.Font = Haus6Start.LblBsFontFelder.Font 'Haus6
        LblObjAuAnzUeb2.Font = Haus6Start.LblBsFontFelder.Font 'Haus6
        ListViewAnzeige.Font = Haus6Start.LblBsFontFelder.Font 'Haus6
    End Sub

    ''' <summary>
    ''' Because Load sets KeyPreview, this handler sees keys before the focused control. Enter is
    ''' swallowed and replaced by a Tab key press, which moves focus on; Escape does nothing.
    ''' </summary>
    Private Sub H5PObjAuAnz_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Select Case Asc(eventArgs.KeyChar)
            Case 27
            Case 13
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub
    ''' <summary>
    ''' Sizes the form from Haus6Start, for example a width of 1100 gives 1000 after dividing by
    ''' 1.1. It then lays out the menu, both labels and the list from top to bottom, each Top taken
    ''' from the control above, and fills the list.
    ''' </summary>
    Private Sub H5PObjAuAnz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
        Try
            Me.ForeColor = Haus6Start.ForeColor
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width / 1.1
            Me.Height = Haus6Start.Height - HH120
            Me.SetBounds(HW75, HH60, Me.Width, Me.Height)
            '----------------------------------------------------------------
            Me.KeyPreview = True
            '
            Call SubBsFelderAkt()
            ' -----------------------------------------------------

            MenuStrip2.Left = Haus6Start.MenuStrip2.Left
            MenuStrip2.Top = Haus6Start.MenuStrip2.Top
            MenuStrip2.Height = Haus6Start.MenuStrip2.Height
            MenuStrip2.Width = Haus6Start.MenuStrip2.Width
            MenuStrip2.ForeColor = Haus6Start.MenuStrip2.ForeColor
            MenuStrip2.BackColor = Haus6Start.MenuStrip2.BackColor

            ' HProgBez must be set before SubMeTextProgBezAnw builds HMeTextProgBezAnw for the
            ' title bar.
            HProgBez = "HAUS6.17.1 Test  "
            Call SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw
            Me.Icon = Haus6Start.Icon

            LblObjAuAnzUeb1.Left = 0
            LblObjAuAnzUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
            LblObjAuAnzUeb1.Height = HH24
            LblObjAuAnzUeb1.Width = MenuStrip2.Width
            LblObjAuAnzUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObjAuAnzUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

            LblObjAuAnzUeb2.Left = 0
            LblObjAuAnzUeb2.Top = LblObjAuAnzUeb1.Top + LblObjAuAnzUeb1.Height
            LblObjAuAnzUeb2.Height = LblObjAuAnzUeb1.Height
            LblObjAuAnzUeb2.Width = LblObjAuAnzUeb1.Width
            LblObjAuAnzUeb2.BackColor = LblObjAuAnzUeb1.BackColor
            LblObjAuAnzUeb2.ForeColor = LblObjAuAnzUeb1.ForeColor
            LblObjAuAnzUeb2.Text = "Den vollständigen Bildschirm finden Sie im Menu >" _
                                  & Haus6Start.MnuAus.Text & " / " _
                                  & Haus6Start.MnuAusObjAu.Text & "<"

            ListViewAnzeige.Left = 0
            ListViewAnzeige.Top = LblObjAuAnzUeb2.Top + LblObjAuAnzUeb2.Height + HH3
            ListViewAnzeige.Height = HH510
            ListViewAnzeige.Width = LblObjAuAnzUeb1.Width
270:
            ' Collecting must come first, because SubListViewAufbauStart reads only the record
            ' numbers left in TVKtoZALSatzNr.
            Call SubListViewObjNrStart()
            Cursor = Cursors.Default
            Call SubListViewAufbauStart()
            '-----------------
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.Load !" _
                     & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the columns and rows from TVKtoZALSatzNr, one row for each nonzero slot in slot
    ''' order, adds a sum row, then sorts.
    ''' </summary>
    Private Sub SubListViewAufbauStart()
        '
90:
        Try
            ' ListView Spaltenüberschriften und Spaltenbreite einstellen
            ListViewAnzeige.Columns.Clear()
            ListViewAnzeige.Columns.Add(Nothing, 0) ' Unsichtbare 1. Spalte, wird zum Sortieren gebraucht
            ListViewAnzeige.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("Bezeichnung", HW126, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Datum", HW90, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Ab-Mo", HW75, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Text", HW250 + HW9, HorizontalAlignment.Left)
            ListViewAnzeige.Columns.Add("Betrag EUR", HW105, HorizontalAlignment.Right)
            ListViewAnzeige.Columns.Add("IBAN", HW176, HorizontalAlignment.Left)


150:
            '
            ListViewAnzeige.Items.Clear()
            ' Removing the sorter while adding rows avoids a sort on each insert. Assigning a new
            ' sorter at the end sorts all rows once.
            ListViewAnzeige.ListViewItemSorter = Nothing
            HSuVKtoBetr = 0
            '
160:
            For IndZal = 1 To HTVKtoMaxAnzahl
                HZalSatzNr = TVKtoZALSatzNr(IndZal)
                If HZalSatzNr = 0 Then
                    GoTo WeiterIndZal
                End If
                '
                Call SubZal6Open()
                Call SubZal6GetH()
                FileClose(DNr6Zal)
                ' -------------------------------

                HNumI = DateDiff(Microsoft.VisualBasic.DateInterval.Day, HDate1900, CDate(HZalDat))
220:
                LVItemAnzeige = ListViewAnzeige.Items.Add(FunNumDru60(HNumI)) ' allgemeine-Funktion
                '
                HFunAnz1 = HUebergabeVKtoNr
                LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1)) 'allgemeine Funktion, Konto-Nr., lange Anzeige
                '
                LVItemAnzeige.SubItems.Add(TVKtoKurz(HUebergabeVKtoNr)) 'allgemeine-Funk., lange Anzeige
                ' -------------------------------------------------------------------------
240:
                LVItemAnzeige.SubItems.Add(HZalDat)
                LVItemAnzeige.SubItems.Add(HZalAbMo)
                LVItemAnzeige.SubItems.Add(HZalText1 & Space(2) & HZalText2 & Space(2) & HZalText3)
                HNumD = HZalAus
                LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'allgemeine-Funk., Doppelte-Nachkommastelle, rechtsb.
                ' The total adds each HZalAus exactly as it is shown in the amount column.
                HSuVKtoBetr = HSuVKtoBetr + HNumD
                ' --------------------------
                HBK = HZalBk
                ' HBK comes from the payment record, and SubBkAkt16Teil4 builds HGewBkIBAN from
                ' it.
                Call SubBkAkt16Teil4() ' Nur die Bank-IBAN 22stellig erzeugen.
                LVItemAnzeige.SubItems.Add(HGewBkIBAN) '22stellig

WeiterIndZal:
            Next IndZal
            'Summenzeile einfügen
            '------------------
500:
            ' The sum row's sort key is HZwSortEndeString, so its place after sorting depends on
            ' how that text compares with the day-count keys. Its columns line up with the payment
            ' rows, with the total under the amount.
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwSortEndeString) ' allgem.Var.
            LVItemAnzeige.BackColor = Color.LightGray
            LVItemAnzeige.ForeColor = Color.Black
            '
            HFunAnz1 = HUebergabeVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz2N(HFunAnz1)) 'allgemeine Funktion, Konto-Nr., lange Anzeige

            LVItemAnzeige.SubItems.Add(TVKtoKurz(HUebergabeVKtoNr)) 'allgemeine-Funk., lange Anzeige
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add(vbNullString)
            LVItemAnzeige.SubItems.Add("Summe EUR")
            HNumD = HSuVKtoBetr
            LVItemAnzeige.SubItems.Add(FunNumDru72(HNumD)) 'allgemeine-Funk., Doppelte-Nachkommastelle, rechtsb.
            LVItemAnzeige.SubItems.Add(vbNullString)
            '
            HSortSpalte = 0
            ListViewAnzeige.ListViewItemSorter = New CompareByColumnA
            Cursor = Cursors.Default
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                            & ".SubListViewAufbauStart, Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            End
        End Try
    End Sub
    ''' <summary>
    ''' FileClose without arguments closes every file opened with FileOpen before the form closes.
    ''' </summary>
    Public Sub MnuObjAuAnzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObjAuAnzEnde.Click
        FileClose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables the form that opened this one again, as named by HAufrufObjAuAnz ("Zahl" or "ManA"),
    ''' and hides and shows its menu item again. Any other value only shows a message, and the form
    ''' still closes because Cancel is never set.
    ''' </summary>
    Private Sub H5PObjAuAnz_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
120:
        Try
            ' --------------
133:
            Select Case HAufrufObjAuAnz
                Case "Zahl"
                    H5PZahl.Enabled = True
                    H5PZahl.MnuAnzObjAu.Visible = False
                    H5PZahl.MnuAnzObjAu.Visible = True
                Case "ManA"
                    H5PManA.Enabled = True
                    H5PManA.MnuAnzObjAu.Visible = False
                    H5PManA.MnuAnzObjAu.Visible = True
                Case Else
                    MsgBox("Fehler:falsche Vorgabe für H5PObjAuAnz, Vorgabe = " & HAufrufObjAuAnz, MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
            End Select

            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name _
                              & ".FormClosing" & vbCrLf _
                              & "Fehlerzeile = " & CStr(Err.Erl)
            Call SubFehlermeldung()
            End
        End Try
    End Sub

    ''' <summary>
    ''' Orders list items by the text of the column held in the shared HSortSpalte, using
    ''' culture-aware String.Compare. Values are compared as text, not as numbers.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements System.Collections.IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

22:
            Try
                Compare = String.Compare(CType(x, Windows.Forms.ListViewItem).SubItems(HSortSpalte).Text, CType(y, Windows.Forms.ListViewItem).SubItems(HSortSpalte).Text)

            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PObjAuAnz.Sortierung Function Compare() !" _
                     & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                Call SubFehlermeldung()
                End
            End Try
        End Function

    End Class
End Class
