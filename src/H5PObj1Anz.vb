' Shows a read-only summary of one house's master data as text lines in a list box. Many other
' forms of the program open it. On load the form takes its size, colours and fonts from the
' Haus6Start main form and checks that at least one house exists. It then builds the list for the
' house number in HUebergabeObjNr by reading that record into shared HObj... values and closing
' the file again. ESC or the end menu closes the form, and FormClosing uses the caller key in
' HAufrufObj1Anz to re-enable the calling form and refresh its menu item; unexpected exceptions
' end the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Apart from HTextObjSt and HLenStriN, every value this form reads is a variable not declared in
''' this class: the house number, caller key, file number and all HObj... fields. These must hold
''' valid values before the form loads and before it closes.
''' </summary>
Friend Class H5PObj1Anz
    Inherits System.Windows.Forms.Form
    '++++++++++++++++++++++++++++++++++
    'H5PObj1Anz Stammdaten anzeigen 20161114 
    '++++++++++++++++++++++++++++++++++
    '
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'hier private Dimensionierungen  (Modul-Ebene) 
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Dim HTextObjSt As String 'Strings hochsetzen
    ''' <summary>
    ''' Length of the dashed separator line, 77 characters, that divides the account block from the
    ''' building figures in the list.
    ''' </summary>
    Const HLenStriN As Short = 77
    ''' <summary>
    ''' Copies the field font from the main form's LblBsFontFelder label to both headline labels, so
    ''' they follow the font chosen there; Load calls it before the labels are positioned and sized.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        'akt. Schriftart der Bildschirmfelder ermitteln und zuweisen
        LblObj1AnzUeb1.Font = Haus6Start.LblBsFontFelder.Font
        LblObj1AnzUeb2.Font = Haus6Start.LblBsFontFelder.Font
    End Sub
    '
    Private Sub SubObjAnzLstAufbau()
        Try
            ' House numbers outside 1..999 (for example 0 when no house was chosen, or 1000) show
            ' a message and return before the list is cleared or the file is touched, so the list
            ' keeps its earlier contents.
            If HUebergabeObjNr < 1 Or HUebergabeObjNr > 999 Then
                MsgBox("Hier H5PObj1Anz.SubObjAnzLstAufbau;" & vbCrLf & "Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                Exit Sub
            End If
            'Suchschlüssel für Hausnummer füllen
            H6ObjNr = HUebergabeObjNr
            'Haus-Mitgabe
            SubObj6Open()
            ' The key H6ObjNr is set before the open/get pair, and the file DNr6Obj is closed
            ' right after it; everything below reads only the HObj... values in memory, so they
            ' must already be filled at this point.
            SubObj6GetH()
            '
            'Datei Haus/Wohnungsstammdaten schließen
            FileClose(DNr6Obj)
            'Bildschirmüberschrift füllen
            LblObj1AnzUeb1.Text = ("Kurze Anzeige der Stammdaten für das Haus Nr. " & H6ObjNr.ToString) + Space(1) + HObjStr
            '
            'Anzeigeliste löschen und neu füllen
            LstObj1Anzeige.Items.Clear()
            ' The list was cleared just above, so calling this routine again rebuilds the list
            ' instead of appending a second copy; HTextObjSt is reused as the buffer for every
            ' line.
            HTextObjSt = "Haus Nr. " & CStr(H6ObjNr)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HTextObjSt = "Haus-Anschrift =  " & HObjPLZ & Space(1) & Trim(HObjOrt) & Space(1) & Trim(HObjStr)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HTextObjSt = "Hauseigentümer Name   " & Trim(HObjEigen1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Hauseigentümer Name   " & Trim(HObjEigen2)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Hauseigentümer Straße " & Trim(HObjEigenStr)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Hauseigentümer Land / PLZ / Ort " & Trim(HObjEigenLand) & Space(1) & Trim(HObjEigenPLZ) & Space(1) & Trim(HObjEigenOrt)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Hauseigentümer, Telefon     " & Trim(HObjEigenTele1) & Space(1) & Trim(HObjEigenTele2)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Hauseigentümer, Handy       " & Trim(HObjEigenHandy1) & Space(1) & Trim(HObjEigenHandy2)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'auch, wenn kein Eigentümer, nachfolgend ausgeben
            HTextObjSt = "letzte " & HTextBkOderNkVoll & "-Abrechnung bis zum " & HObjlNKAbr
            LstObj1Anzeige.Items.Add((HTextObjSt))
            ' HObjEM selects extra lines: "M" adds only this VAT id line, "E" adds the reserve
            ' account block further down, and any other value adds neither.
            If HObjEM = "M" Then
                HTextObjSt = "Umsatzsteuer-IdNr. für gew. Vermieter = " & HObjUstIdNr
                LstObj1Anzeige.Items.Add((HTextObjSt))
            End If
            ' A single space is added rather than an empty string, which gives a visually blank
            ' spacer row between groups in the list.
            HTextObjSt = Space(1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "letzte Sollstellung  " & HObjlSoll & Space(3) & "letzte Buchung   " & HObjlZahl
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "letzte Sicherung " & HObjlSich
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HTextObjSt = Space(1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            'Kontostammdaten
            'wenn Eigentümer, nachfolgend ausgeben
            'Merkkopie vorhanden für Mahnung
            HText2 = " bevorzugt"
            ' Six bank account slots follow, each giving two lines: name, IBAN and BIC, then the
            ' opening balance with account holder. The amount passes through HNumD because
            ' FunNumDru72 is always fed from that variable. Slots are printed unconditionally, so
            ' an unused slot still yields two lines.
            HNumD = HObjBkAnf1
            HTextObjSt = HObjBkBez1 & Space(1) & HObjBkIBAN1 & Space(1) & HObjBkBIC1
            ' When the slot's preferred flag is true, HText2 (" bevorzugt") is appended; for
            ' example slot 1 flagged gives "name IBAN BIC bevorzugt", while the other five slots
            ' stay without the suffix.
            If HObjBevBank1JN Then HTextObjSt = HTextObjSt & HText2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1) & "Anfangsstand EUR " & FunNumDru72(HNumD) & " Inh. " & Trim(HObjBkKtoInh1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HNumD = HObjBkAnf2
            HTextObjSt = HObjBkBez2 & Space(1) & HObjBkIBAN2 & Space(1) & HObjBkBIC2
            If HObjBevBank2JN Then HTextObjSt = HTextObjSt & HText2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1) & "Anfangsstand EUR " & FunNumDru72(HNumD) & " Inh. " & Trim(HObjBkKtoInh2)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HNumD = HObjBkAnf3
            HTextObjSt = HObjBkBez3 & Space(1) & HObjBkIBAN3 & Space(1) & HObjBkBIC3
            If HObjBevBank3JN Then HTextObjSt = HTextObjSt & HText2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1) & "Anfangsstand EUR " & FunNumDru72(HNumD) & " Inh. " & Trim(HObjBkKtoInh3)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HNumD = HObjBkAnf4
            HTextObjSt = HObjBkBez4 & Space(1) & HObjBkIBAN4 & Space(1) & HObjBkBIC4
            If HObjBevBank4JN Then HTextObjSt = HTextObjSt & HText2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1) & "Anfangsstand EUR " & FunNumDru72(HNumD) & " Inh. " & Trim(HObjBkKtoInh4)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HNumD = HObjBkAnf5
            HTextObjSt = HObjBkBez5 & Space(1) & HObjBkIBAN5 & Space(1) & HObjBkBIC5
            If HObjBevBank5JN Then HTextObjSt = HTextObjSt & HText2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1) & "Anfangsstand EUR " & FunNumDru72(HNumD) & " Inh. " & Trim(HObjBkKtoInh5)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HNumD = HObjBkAnf6
            HTextObjSt = HObjBkBez6 & Space(1) & HObjBkIBAN6 & Space(1) & HObjBkBIC6
            If HObjBevBank6JN Then HTextObjSt = HTextObjSt & HText2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1) & "Anfangsstand EUR " & FunNumDru72(HNumD) & " Inh. " & Trim(HObjBkKtoInh6)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            'Rücklagenkonto bei WEG
            If HObjEM = "E" Then
                HTextObjSt = Space(1)
                LstObj1Anzeige.Items.Add((HTextObjSt))
                'wenn Eigentümer, nachfolgend ausgeben
                'Merkkopie vorhanden für Mahnung
                HNumD = HObjRueckAnf1
                HTextObjSt = HObjRueckBez1 & " EUR " & FunNumDru72(HNumD)
                LstObj1Anzeige.Items.Add((HTextObjSt))
                '
                HNumD = HObjRueckAnf2
                HTextObjSt = HObjRueckBez2 & " EUR " & FunNumDru72(HNumD)
                LstObj1Anzeige.Items.Add((HTextObjSt))
                '
                HNumD = HObjRueckAnf3
                HTextObjSt = HObjRueckBez3 & " EUR " & FunNumDru72(HNumD)
                LstObj1Anzeige.Items.Add((HTextObjSt))
                '
                HNumD = HObjRueckAnf4
                HTextObjSt = HObjRueckBez4 & " EUR " & FunNumDru72(HNumD)
                LstObj1Anzeige.Items.Add((HTextObjSt))
                '
            End If
            ' New String repeats "-" HLenStriN times, so changing the constant changes the
            ' separator width without touching this line.
            HTextObjSt = New String("-"c, HLenStriN)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'Fortsetzung Anzeige
            'Anzahl WE
            HNumD = HObjEhtAnz
            ' Counts such as flats, garages and parking spaces go through the same
            ' HNumD/FunNumDru72 path as the money amounts, so they show in that helper's number
            ' layout and not as plain integers.
            HTextObjSt = "Wohnungsanzahl..." & FunNumDru72(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'summierte qm-Fläche aller Wohnungen im Haus
            HNumD = HObjQM
            HTextObjSt = "QM-Fläche gesamt " & FunNumDru72(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'summierter qm-Nutzfläche aller Wohnungen im Haus
            HNumD = HObjNFl
            HTextObjSt = "Nutzfläche gesamt" & FunNumDru72(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'Anzahl Garagen im Haus
            HNumD = HObjGarAnz
            HTextObjSt = "Garagenanzahl ..." & FunNumDru72(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'Anzahl Stellplätze
            HNumD = HObjStpAnz
            HTextObjSt = "Stellplätze Anz. " & FunNumDru72(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = Space(1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            'Garantieangaben
            HNumD = HObjGA1
            ' The five guarantee lines use FunNumDru73, a different formatter from the amounts
            ' above; each line is the stored name, one space, then the formatted value.
            HTextObjSt = HObjGA1Name & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjGA2
            HTextObjSt = HObjGA2Name & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjGA3
            HTextObjSt = HObjGA3Name & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjGA4
            HTextObjSt = HObjGA4Name & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjGA5
            HTextObjSt = HObjGA5Name & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HTextObjSt = Space(1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HTextObjSt = "Kurzbez. Zähler 1 = " & HObjKBezZ1
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Kurzbez. Zähler 2 = " & HObjKBezZ2
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Kurzbez. Zähler 3 = " & HObjKBezZ3
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Kurzbez. Zähler 4 = " & HObjKBezZ4
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HTextObjSt = "Kurzbez. Zähler 5 = " & HObjKBezZ5
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HTextObjSt = Space(1)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
            HNumD = HObjZus1
            ' Seven extra value lines, each made of its short name and a FunNumDru73-formatted
            ' number; this is the last block, so new lines added below appear at the end of the
            ' list.
            HTextObjSt = HObjKBezZus1 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjZus2
            HTextObjSt = HObjKBezZus2 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjZus3
            HTextObjSt = HObjKBezZus3 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjZus4
            HTextObjSt = HObjKBezZus4 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjZus5
            HTextObjSt = HObjKBezZus5 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjZus6
            HTextObjSt = HObjKBezZus6 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            HNumD = HObjZus7
            HTextObjSt = HObjKBezZus7 & Space(1) & FunNumDru73(HNumD)
            LstObj1Anzeige.Items.Add((HTextObjSt))
            '
        Catch ex As Exception
            ' Any exception while reading or formatting ends up here: the message names the house
            ' number, FileClose() without arguments closes every open file, and End stops the
            ' whole application at once, so the calling form never regains control.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubObjAnzLstAufbau, Haus Nr. " & CStr(HUebergabeObjNr)
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub H5PObj1Anz_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        'Abbruchmöglichkeit mit ESC
        'Enter-Taste als Tab auswerten
11:     Try
            ' This only fires for keys typed in child controls because Load sets KeyPreview to
            ' True; only codes 27 (ESC) and 13 (Enter) are handled, and every other key passes
            ' through unchanged.
            Select Case Asc(eventArgs.KeyChar)
                Case 27
                    'ESC-Taste
                    'Programmabbruch ohne Rückfrage
                    FileClose()
                    ' Closing here raises FormClosing, which re-enables the calling form; ESC
                    ' gives no confirmation prompt.
                    Me.Close()
                Case 13
                    ' Clearing the character and setting Handled stops the focused control from
                    ' processing Enter itself; SendKeys then moves focus to the next control, so
                    ' Enter behaves like Tab.
                    eventArgs.KeyChar = ChrW(0)
                    'Enter-Taste durch Tab-Taste ersetzen
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select
            '
        Catch ex As Exception
            ' Same fatal path as in the list routine: show the message, close all files and
            ' terminate the program; Err.Erl adds its value to the message text.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    Private Sub H5PObj1Anz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Rückfrage nach Objektnummer in SAG_Aufr.
112:    Try
            '
            Me.ForeColor = Haus6Start.ForeColor
            ' The size is derived from the main form minus the HW200 and HH120 offsets, so this
            ' form scales with Haus6Start.
            Me.BackColor = Haus6Start.BackColor
            Me.Width = Haus6Start.Width - HW200
            Me.Height = Haus6Start.Height - HH120
            ' SetBounds moves the form to HW140/HH60 and passes the Width and Height just
            ' computed, so it only repositions the form and keeps that size.
            Me.SetBounds(HW140, HH60, Width, Height)
            ' Required for the KeyPress handler to see ESC and Enter while a control has focus.
            Me.KeyPreview = True
            'akt. Schriftart der Bildschirmfelder ermitteln und zuweisen
            SubBsFelderAkt()
            '
            'Menuinhalte von Haus6StartaufbauMenu übernehmen
            MenuStrip1.Left = Haus6Start.MenuStrip1.Left
            MenuStrip1.Top = Haus6Start.MenuStrip1.Top
            MenuStrip1.Height = Haus6Start.MenuStrip1.Height
            ' The menu is HW24 narrower than the form; both headline labels and the list copy this
            ' width, so all rows line up with the menu.
            MenuStrip1.Width = Me.Width - HW24
            MenuStrip1.ForeColor = Haus6Start.MenuStrip1.ForeColor
            MenuStrip1.BackColor = Haus6Start.MenuStrip1.BackColor
            MenuStrip1.Font = Haus6Start.LblBsFontMenus.Font
            MenuStrip1.ShowItemToolTips = True
            ' HProgBez must be set before SubMeTextProgBezAnw builds HMeTextProgBezAnw for the
            ' caption; it is also the title of every MsgBox this form shows.
            HProgBez = "HAUS6.17.1 Test  "
            'ProgBez in Me.Text_Information einsetzen
            SubMeTextProgBezAnw()
            Me.Text = HMeTextProgBezAnw 'oben vorbereitet
            Me.Icon = Haus6Start.Icon
            '
            'LabelÜberschrift auf akt. Bildschirmbreite anpassen
            LblObj1AnzUeb1.Left = 0
            ' Vertical stacking: menu, gap of HH6, headline 1, headline 2 directly below it, then
            ' the list directly below that; moving one control means adjusting the Top of the ones
            ' below.
            LblObj1AnzUeb1.Top = MenuStrip1.Top + MenuStrip1.Height + HH6
            LblObj1AnzUeb1.Height = HH24
            LblObj1AnzUeb1.Width = MenuStrip1.Width
            LblObj1AnzUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
            LblObj1AnzUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
            'LabelÜberschrift auf akt. Bildschirmbreite anpassen
            LblObj1AnzUeb2.Left = 0
            LblObj1AnzUeb2.Top = LblObj1AnzUeb1.Top + LblObj1AnzUeb1.Height
            LblObj1AnzUeb2.Height = LblObj1AnzUeb1.Height
            LblObj1AnzUeb2.Width = LblObj1AnzUeb1.Width
            LblObj1AnzUeb2.BackColor = LblObj1AnzUeb1.BackColor
            LblObj1AnzUeb2.ForeColor = LblObj1AnzUeb1.ForeColor
            LblObj1AnzUeb2.Text = "Den vollständigen Bildschirm finden Sie im Menu >Stammdaten / Häuser bearbeiten<"
            'H5PObjAu Namen Lst füllen
            LstObj1Anzeige.Left = 0
            LstObj1Anzeige.Top = LblObj1AnzUeb2.Top + LblObj1AnzUeb2.Height
            ' The list height is the form height minus HH150, which leaves room for the menu and
            ' both headlines above it.
            LstObj1Anzeige.Height = Me.Height - HH150
            LstObj1Anzeige.Width = LblObj1AnzUeb1.Width
            'In ListViewObjNr noch keine Einträge?
            If Haus6Start.ListViewObjNr.Items.Count = 0 Then
                MsgBox("Noch kein Haus gespeichert !" & vbCrLf & "Nur Aufruf" & vbCrLf & ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf & ">Häuser bearbeiten<" & vbCrLf & ">Haus erfassen< " & vbCrLf & "möglich !", MsgBoxStyle.Exclamation, HProgBez)
                Exit Sub
            End If
            ' The list is built last, after fonts and layout are set; a range error for the house
            ' number is handled inside this call.
            SubObjAnzLstAufbau()
            '
        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Closing all files before Close matches the ESC path; Close then raises FormClosing, which
    ''' restores the calling form.
    ''' </summary>
    Public Sub MnuObj1AnzEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuObj1AnzEnde.Click
        'wird von beiden Aufrufen gebraucht !
        'Ende Anzeige
        FileClose()
        Me.Close()
    End Sub
    Private Sub H5PObj1Anz_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Von Vorgabe  Start > zu H5PObj1Anz Haus-StamDaten_Anz.
        'Sowie von der Vorgabe Start > 1.Haus/Wohnungsstammdaten bearbeiten 
        'bzw. 3. Stammdaten erfassen. > Hier Details
        'Menupunkt DetailsObj....
        'wird die Bearbeitung des Objektstamms erfasst. Hierzu gehört
        'eine Bildschirmmaske, in der neue Objekte erfasst werden können oder
        'auch Objektstämme geändert werden können (Festdaten wie Name, Strasse
        'und Grundbetrag/Saldo); ebenso Abbuch-Konstruktionsdaten)
120:    Try
133:        Select Case HAufrufObj1Anz
                ' Each case re-enables the form named by HAufrufObj1Anz, then sets its MnuAnzStObj
                ' item invisible and visible again so the item is shown anew. A new caller needs
                ' both a new key here and that key set before this form is shown.
                Case "Start"
                    'Damit wieder akt. Menu bei Start eingeblendet wird Menu abschalten
                    Haus6Start.Enabled = True
                    Haus6Start.MnuAnzStObj.Visible = False
                    Haus6Start.MnuAnzStObj.Visible = True
                Case "Eht1"
                    'aktiv wieder einschalten nach Aufruf Anzeige Wohnungs-Stamm
                    H5PEht1.Enabled = True
                    'und das Zusatzmenu einblenden,
                    'durch Aus/Anschalten Visible
                    H5PEht1.MnuAnzStObj.Visible = False
                    H5PEht1.MnuAnzStObj.Visible = True
                Case "VKto1"
                    H5PVKto1.Enabled = True
                    H5PVKto1.MnuAnzStObj.Visible = False
                    H5PVKto1.MnuAnzStObj.Visible = True
                Case "AnzSt"
                    H5PAnzSt.Enabled = True
                    H5PAnzSt.MnuAnzStObj.Visible = False
                    H5PAnzSt.MnuAnzStObj.Visible = True
                Case "TermigO"
                    H5PTermigO.Enabled = True
                    H5PTermigO.MnuAnzStObj.Visible = False
                    H5PTermigO.MnuAnzStObj.Visible = True
                Case "WordgO"
                    H5PWordgO.Enabled = True
                    H5PWordgO.MnuAnzStObj.Visible = False
                    H5PWordgO.MnuAnzStObj.Visible = True
                Case "Solla"
                    H5PSolla.Enabled = True
                    H5PSolla.MnuAnzStObj.Visible = False
                    H5PSolla.MnuAnzStObj.Visible = True
                Case "SollO"
                    H5PSollO.Enabled = True
                    H5PSollO.MnuAnzStObj.Visible = False
                    H5PSollO.MnuAnzStObj.Visible = True
                Case "Sollm"
                    H5PSollm.Enabled = True
                    H5PSollm.MnuAnzStObj.Visible = False
                    H5PSollm.MnuAnzStObj.Visible = True
                Case "SollKaut"
                    H5PSollKaut.Enabled = True
                    H5PSollKaut.MnuAnzStObj.Visible = False
                    H5PSollKaut.MnuAnzStObj.Visible = True
                Case "BuLoe"
                    H5PBuLoe.Enabled = True
                    H5PBuLoe.MnuAnzStObj.Visible = False
                    H5PBuLoe.MnuAnzStObj.Visible = True
                Case "Jour"
                    H5PJour.Enabled = True
                    H5PJour.MnuAnzStObj.Visible = False
                    H5PJour.MnuAnzStObj.Visible = True
                Case "EinzE"
                    H5PEinzE.Enabled = True
                    H5PEinzE.MnuAnzStObj.Visible = False
                    H5PEinzE.MnuAnzStObj.Visible = True
                Case "EinzM"
                    H5PEinzM.Enabled = True
                    H5PEinzM.MnuAnzStObj.Visible = False
                    H5PEinzM.MnuAnzStObj.Visible = True
                Case "EinUeb"
                    H5PEinUeb.Enabled = True
                    H5PEinUeb.MnuAnzStObj.Visible = False
                    H5PEinUeb.MnuAnzStObj.Visible = True
                Case "ObjAu"
                    H5PObjAu.Enabled = True
                    H5PObjAu.MnuAnzStObj.Visible = False
                    H5PObjAu.MnuAnzStObj.Visible = True
                Case "Ausl"
                    'aktiv wieder einschalten nach Aufruf Anzeige Stammd.
                    H5PAusl.Enabled = True
                    'und das Zusatzmenu einblenden,
                    'durch Aus/Anschalten Visible
                    H5PAusl.MnuAnzStObj.Visible = False
                    H5PAusl.MnuAnzStObj.Visible = True
                Case "Kaut"
                    H5PKaut.Enabled = True
                    H5PKaut.MnuAnzStObj.Visible = False
                    H5PKaut.MnuAnzStObj.Visible = True
                Case "VorSt"
                    H5PVorSt.Enabled = True
                    H5PVorSt.MnuAnzStObj.Visible = False
                    H5PVorSt.MnuAnzStObj.Visible = True
                Case "MwSt"
                    H5PMwSt.Enabled = True
                    H5PMwSt.MnuAnzStObj.Visible = False
                    H5PMwSt.MnuAnzStObj.Visible = True
                Case "Konto"
                    H5PKonto.Enabled = True
                    H5PKonto.MnuAnzStObj.Visible = False
                    H5PKonto.MnuAnzStObj.Visible = True
                Case "SaldogO"
                    H5PSaldogO.Enabled = True
                    H5PSaldogO.MnuAnzStObj.Visible = False
                    H5PSaldogO.MnuAnzStObj.Visible = True
                Case "SaldoaO"
                    H5PSaldoaO.Enabled = True
                    H5PSaldoaO.MnuAnzStObj.Visible = False
                    H5PSaldoaO.MnuAnzStObj.Visible = True
                Case "Mahn"
                    H5PMahn.Enabled = True
                    H5PMahn.MnuAnzStObj.Visible = False
                    H5PMahn.MnuAnzStObj.Visible = True
                    'aktiv wieder einschalten nach Aufruf Anzeige Vermieter
                Case "Vermo"
                    ' This caller is the only one whose item is MnuAnzEhtStamm rather than
                    ' MnuAnzStObj.
                    H5PVermo.Enabled = True
                    H5PVermo.MnuAnzEhtStamm.Visible = False
                    H5PVermo.MnuAnzEhtStamm.Visible = True
                Case "ManA"
                    H5PManA.Enabled = True
                    H5PManA.MnuAnzStObj.Visible = False
                    H5PManA.MnuAnzStObj.Visible = True
                Case "Abr1"
                    H5PAbr1.Enabled = True
                    H5PAbr1.MnuAnzStObj.Visible = False
                    H5PAbr1.MnuAnzStObj.Visible = True
                Case "Abr2"
                    H5PAbr2.Enabled = True
                    H5PAbr2.MnuAnzStObj.Visible = False
                    H5PAbr2.MnuAnzStObj.Visible = True
                Case "Abr4"
                    H5PAbr4.Enabled = True
                    H5PAbr4.MnuAnzStObj.Visible = False
                    H5PAbr4.MnuAnzStObj.Visible = True
                Case "WPla1"
                    H5PWPla1.Enabled = True
                    H5PWPla1.MnuAnzStObj.Visible = False
                    H5PWPla1.MnuAnzStObj.Visible = True
                Case "WPla2"
                    H5PWPla2.Enabled = True
                    H5PWPla2.MnuAnzStObj.Visible = False
                    H5PWPla2.MnuAnzStObj.Visible = True
                Case "WPla3"
                    H5PWPla3.Enabled = True
                    H5PWPla3.MnuAnzStObj.Visible = False
                    H5PWPla3.MnuAnzStObj.Visible = True
                Case "WPla4"
                    H5PWPla4.Enabled = True
                    H5PWPla4.MnuAnzStObj.Visible = False
                    H5PWPla4.MnuAnzStObj.Visible = True
                Case "WPla5"
                    H5PWPla5.Enabled = True
                    H5PWPla5.MnuAnzStObj.Visible = False
                    H5PWPla5.MnuAnzStObj.Visible = True
                Case Else
                    ' An unknown caller key only shows a message; e.Cancel is not set, so the form
                    ' still closes, but no calling form is re-enabled.
                    MsgBox("Fehler:falsche Vorgabe für H5PObj1Anz, Vorgabe = " & HAufrufObj1Anz, MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
            End Select
        Catch ex As Exception
            ' A failure while restoring the caller ends the program in the same way as the other
            ' handlers: all files are closed and End terminates at once.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".FormClosing" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
