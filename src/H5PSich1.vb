' Backs up each house's data files from the data folder Haus6DatenLw into a new folder, named by
' date and time, on a drive the user picks. Load sizes the form like Haus6Start and copies the
' house list from Haus6Start.ListViewObjNr into ListViewEchtObjNr. It mirrors those columns into
' ListViewSichObjNr and lists the ready drives. Selecting the first drive builds the destination
' folder at once and writes its path into LblSich1SichObj2. The two start menu items set H6ObjNr
' and call SubSich1Obj1 for each house, then write the backup date into the local list, the output
' list and the main form's list. Any runtime error is reported and then ends the whole program
' through End.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
''' <summary>
''' Every handler here reads sizes, colours, fonts and the house list from Haus6Start, so that form
''' must already be loaded when this one opens.
''' </summary>
Friend Class H5PSich1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Holds one source file at a time in SubSich1Obj1, so that an optional file is copied only
    ''' when it exists.
    ''' </summary>
    Dim HFileInfo As System.IO.FileInfo
    ''' <summary>
    ''' Used both as a For Each variable over root folders and as the holder for each destination
    ''' folder that is checked and created.
    ''' </summary>
    Dim HDirectoryInfo As System.IO.DirectoryInfo
    ''' <summary>
    ''' Loop variable for the drive scan, then reused for the drive the user picked.
    ''' </summary>
    Dim HDriveInfo As System.IO.DriveInfo
    ''' <summary>
    ''' Current row of ListViewEchtObjNr; the backup handlers write the new date into it after each
    ''' house is saved.
    ''' </summary>
    Dim LVItemEchtObjNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Row just added to ListViewSichObjNr; its sub-items are appended column by column.
    ''' </summary>
    Dim LVItemSichObjNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Drive row being filled or marked; column 1 holds the drive name, which becomes the
    ''' destination root.
    ''' </summary>
    Dim LVItemSichLw As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' Set to True by SubSich1Obj1 after a house is copied. FormClosing reads it to decide whether
    ''' to offer a backup before the form closes.
    ''' </summary>
    Dim HSich1Vorgenommen As Boolean = False
    ''' <summary>
    ''' Destination root, for example a drive name, always ending in a directory separator once the
    ''' selection handler has run.
    ''' </summary>
    Dim HSich1Lw As String
    ''' <summary>
    ''' Scratch text used as sub-item text, as the current time string and as the sortable date.
    ''' </summary>
    Dim HSich1Text1 As String = Nothing
    Dim HSich1Text2 As String = Nothing
    ''' <summary>
    ''' Gives ListViewSichObjNr the same column captions, widths and alignments as
    ''' ListViewEchtObjNr. That way a row copied column for column from the input list lines up in
    ''' the output list.
    ''' </summary>
    Private Sub SubListViewSichObjNrColumnsFuellen()
        ' Like every routine here with ErrorHandler, an error shows the text through
        ' SubFehlermeldung, closes all files opened with FileOpen and ends the program.
        On Error GoTo ErrorHandler
        Dim HLaenge As Integer = 50
        ' Clearing first replaces the four columns Load added. When no house exists, Load returns
        ' before this call, so those four columns stay.
        ListViewSichObjNr.Columns.Clear()
        ListViewSichObjNr.Items.Clear()
        ListViewSichObjNr.ListViewItemSorter = Nothing
        'Sich in Reihe stellen, denn es wiederholt sich Add !
        HLaenge = 115
        ' Runs after SubListViewEchtObjNrFuellen, so the widened column 2 and the zero-width
        ' hidden columns are copied as well.
        For Z1 = 0 To ListViewEchtObjNr.Columns.Count - 1

            ListViewSichObjNr.Columns.Add(ListViewEchtObjNr.Columns(Z1).Text, _
            ListViewEchtObjNr.Columns(Z1).Width, _
            ListViewEchtObjNr.Columns(Z1).TextAlign)
        Next Z1

ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & _
        ".SubListViewSichObjNrColumnsFuellen !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub
    ''' <summary>
    ''' Fills ListViewEchtObjNr with a copy of every column and row of Haus6Start.ListViewObjNr,
    ''' hides the columns not meant for display and carries over the main list's selection. The
    ''' backup handlers later read sub-items 1, 7 and 12 from these rows, so each row must have at
    ''' least 13 sub-items.
    ''' </summary>
    Private Sub SubListViewEchtObjNrFuellen()
        On Error GoTo ErrorHandler
        ListViewEchtObjNr.Columns.Clear()
        ListViewEchtObjNr.Items.Clear()
        ' Removing the sorter keeps the rows in the same index order as the main list while they
        ' are added. The reselect step below relies on that order.
        ListViewEchtObjNr.ListViewItemSorter = Nothing
        Dim HLaenge As Integer = 50
        'Spaltenüberschriften aufbauen
        'Sich in Reihe stellen, denn es wiederholt sich Add !
        HLaenge = 115
        ' Captions, widths and alignments are taken from the main form's list, so column numbers
        ' mean the same in both lists.
        For Z1 = 0 To Haus6Start.ListViewObjNr.Columns.Count - 1

            ListViewEchtObjNr.Columns.Add(Haus6Start.ListViewObjNr.Columns(Z1).Text, _
            Haus6Start.ListViewObjNr.Columns(Z1).Width, _
            Haus6Start.ListViewObjNr.Columns(Z1).TextAlign)
        Next
        ' Widening column 2 and then zeroing columns 4–6 and 8 onward leaves columns 1, 2, 3 and 7
        ' visible. Indexing up to column 6 needs at least seven columns; with fewer, the error
        ' handler ends the program.
        ListViewEchtObjNr.Columns(2).Width = HW210 + HW9
        '   Die 4. - 6. Spalte
        For Z1 = 4 To 6
            ListViewEchtObjNr.Columns(Z1).Width = 0
        Next
        '
        '   Die ausgeblendeten Spalten
        '
        For Z1 = 8 To Haus6Start.ListViewObjNr.Columns.Count - 1
            ListViewEchtObjNr.Columns(Z1).Width = 0
        Next

        ' With no house there is nothing to back up. Rows and selection stay empty, and the backup
        ' handlers then return early.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                  "Nur Aufruf" & vbNewLine & _
                  ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & _
                  ">Häuser bearbeiten<" & vbNewLine & _
                  ">Haus erfassen< " & vbNewLine & "möglich !", _
                  MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If

        '     Records sichern in die ListViewEchtObjNr
        HLaenge = 180
        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            ' Haus6Start.LVItemObjNr is a field of the main form. After this loop it refers to
            ' that list's last row.
            Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items(Z1)
            HSich1Text1 = Haus6Start.LVItemObjNr.SubItems(0).Text
            'Haus-Nr.
            LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(HSich1Text1)

            ' Copies one sub-item per column. A main-list row with fewer sub-items than columns
            ' raises an error that reaches the handler.
            For Z2 = 1 To Haus6Start.ListViewObjNr.Columns.Count - 1
                HSich1Text1 = Haus6Start.LVItemObjNr.SubItems(Z2).Text
                LVItemEchtObjNr.SubItems.Add(HSich1Text1)
            Next Z2
        Next Z1

        'neu-markieren Haus
        HLaenge = 190
        ' Only the first selected house is carried over, at the same index. This works because
        ' rows were copied in the same order.
        For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
            If Haus6Start.ListViewObjNr.Items.Item(Z1).Selected Then
                ListViewEchtObjNr.Items.Item(Z1).Selected = True
                Exit For
            End If
        Next Z1
ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & _
        ".SubListViewEchtObjNrFuellen !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End

    End Sub
    ''' <summary>
    ''' Applies the fonts of Haus6Start's template labels, LblBsFontMenus for the menu and
    ''' LblBsFontFelder for labels and lists, so this form matches the main form.
    ''' </summary>
    Private Sub SubBsFelderAkt()
        Dim HLaenge As Integer = 55

        On Error GoTo ErrorHandler
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        '
        LblSich1Ueb1.Font = Haus6Start.LblBsFontFelder.Font
        '
        LblSich1EchtLw1.Font = Haus6Start.LblBsFontFelder.Font
        LblSich1EchtLw2.Font = Haus6Start.LblBsFontFelder.Font
        '
        ListViewEchtObjNr.Font = Haus6Start.LblBsFontFelder.Font
        '
        LblSich1SichLw1.Font = Haus6Start.LblBsFontFelder.Font
        '
        ListViewSichLw.Font = Haus6Start.LblBsFontFelder.Font
        '
        LblSich1SichObj1.Font = Haus6Start.LblBsFontFelder.Font
        LblSich1SichObj2.Font = Haus6Start.LblBsFontFelder.Font
        '
        ListViewSichObjNr.Font = Haus6Start.LblBsFontFelder.Font

ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & _
        ".SubBsFelderAkt() !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Builds the drive list with a narrow marker column, the drive name and the volume label, then
    ''' selects the first entry. That selection raises SelectedIndexChanged, which creates the
    ''' destination folder on that drive straight away.
    ''' </summary>
    Private Sub SubListViewSichLwFuellen()
        On Error GoTo ErrorHandler
        Dim HLaenge As Integer = 78
        ListViewSichLw.Columns.Clear()
        ListViewSichLw.Columns.Add(Nothing, HW18)
        ListViewSichLw.Columns.Add("Laufwerk", HW75, HorizontalAlignment.Left)
        ' The label column takes the remaining width: list width minus the first two columns minus
        ' HW24.
        ListViewSichLw.Columns.Add("Name", ListViewSichLw.Width - ListViewSichLw.Columns.Item(0).Width - _
                    ListViewSichLw.Columns.Item(1).Width - HW24, HorizontalAlignment.Left)
        HLaenge = 120
        'ListView aufbauen für Sicherungs-Laufwerke
        ListViewSichLw.Items.Clear()
        For Each HDriveInfo In System.IO.DriveInfo.GetDrives
            ' Drives that are not ready, such as an empty card reader, are skipped, because
            ' reading VolumeLabel on them would fail.
            If HDriveInfo.IsReady Then
                ' A row of Nothing leaves column 0 empty for the "►" marker that the selection
                ' handler sets.
                LVItemSichLw = ListViewSichLw.Items.Add(CType(Nothing, String))
                HLaenge = 125
                LVItemSichLw.SubItems.Add(HDriveInfo.Name)
                LVItemSichLw.SubItems.Add(HDriveInfo.VolumeLabel)
            End If
        Next
        HLaenge = 160
        ' If no drive is ready, Items(0) does not exist and the error handler ends the program.
        ListViewSichLw.Items.Item(0).Selected = True

ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & _
        ".SubListViewSichLwFuellen !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Backs up one house, chosen by the shared H6ObjNr that the caller sets. It first writes
    ''' today's date as the last backup date into the house record and then copies its data files
    ''' into the folder shown in LblSich1SichObj2.
    ''' </summary>
    Private Sub SubSich1Obj1()
        Dim HLaenge As Integer
        Dim HText As String

        On Error GoTo ErrorHandler
        '
        HLaenge = 50
        ' FunDatei6Name turns the house number into the base file name. Each data file is that
        ' base name plus a three-letter extension.
        HDatei1 = H6ObjNr
        HDatei36 = FunDatei6Name(HDatei1)
        Me.Cursor = Cursors.WaitCursor
        ' Open, read, change HObjlSich, write back and FileClose run in this order. That way the
        ' record carries the new backup date and is closed before File.Copy reads it.
        SubObj6Open()
        SubObj6GetH()

        'Sichern der Hausdaten mit /Obj/Tag/OBT, OEH, OKT, OZA
        '
        HObjlSich = HTagesDatumTTMMJJJJ
        SubObj6PutH()
        FileClose()

        'Objektdatei OBT sichern
        HText = "OBT"
        ' OBT is copied without an existence check, so a missing OBT file raises an error that
        ' ends the program. Overwrite True replaces files from an earlier backup in the same
        ' folder, which happens when two backups fall in the same minute.
        File.Copy(Haus6DatenLw & HDatei36 & HText, LblSich1SichObj2.Text & HDatei36 & HText, True)
        'Ausnahme Mieteinnahmen-Ausgaben-Listen erweitert H5.4.3 ab 22.4.15 Beginn
        HText = "EHT"
        ' EHT, KTO and ZAL are copied only when present, so houses without these files are still
        ' backed up.
        HFileInfo = New System.IO.FileInfo(Haus6DatenLw & HDatei36 & HText)
        If HFileInfo.Exists Then
            File.Copy(Haus6DatenLw & HDatei36 & HText, LblSich1SichObj2.Text & HDatei36 & HText, True)
        End If
        HText = "KTO"
        HFileInfo = New System.IO.FileInfo(Haus6DatenLw & HDatei36 & HText)
        If HFileInfo.Exists Then
            File.Copy(Haus6DatenLw & HDatei36 & HText, LblSich1SichObj2.Text & HDatei36 & HText, True)
        End If
        'Ausnahme Zusatzdaten ab 28.09.15 - Beginn
        HText = "ZAL"
        HFileInfo = New System.IO.FileInfo(Haus6DatenLw & HDatei36 & HText)
        If HFileInfo.Exists Then
            File.Copy(Haus6DatenLw & HDatei36 & HText, LblSich1SichObj2.Text & HDatei36 & HText, True)
        End If
        'Ausnahme Mieteinnahmen-Ausgaben-Listen erweitert H5.4.3 ab 22.4.15 Ende
        HSich1Vorgenommen = True
        Me.Cursor = Cursors.Default

ExitHere:
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubSich1Obj1, Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

#Region "EventProc"

	''' <summary>
	''' With KeyPreview on, the form sees each key first. Enter is swallowed and turned into Tab, so
	''' it moves focus to the next control; Esc is caught but does nothing.
	''' </summary>
	Private Sub H5PSich1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
		Dim HLaenge As Integer = 111
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		On Error GoTo ErrorHandler
		
		Select Case KeyAscii
			Case 27 '' ESC
			Case 13
				' Clearing KeyChar and setting Handled stops the focused control from also acting
				' on Enter.
				eventArgs.KeyChar = Chr(0)
				eventArgs.Handled = True
				SendKeys.Send("{TAB}")
		End Select
ExitHere:
		Exit Sub
		'
ErrorHandler: 
		HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbNewLine & _
		                  "Fehlerzeile = " & Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	
	''' <summary>
	''' Sizes the form like Haus6Start, lays out a left input column and a right output column, then
	''' fills the lists. Each fill call must come after the layout code it depends on.
	''' </summary>
	Private Sub H5PSich1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim HLaenge As Integer = 10

        On Error GoTo ErrorHandler

        Me.ForeColor = Haus6Start.ForeColor
        Me.BackColor = Haus6Start.BackColor
        Me.Width = Haus6Start.Width
        Me.Height = Haus6Start.Height
        ' SetBounds puts the form at the screen's top-left corner with the main form's size, so
        ' this form covers the same area.
        Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
		'Tastaturvorschau ein
		Me.KeyPreview = True

        '
        SubBsFelderAkt()
        MenuStrip2.Left = Haus6Start.MenuStrip1.Left
        MenuStrip2.Top = Haus6Start.MenuStrip1.Top
        MenuStrip2.Height = Haus6Start.MenuStrip1.Height
        MenuStrip2.Width = Haus6Start.MenuStrip1.Width
        MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
        MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
        HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuSichSich1.Text
        ' SubMeTextProgBezAnw builds HMeTextProgBezAnw from HProgBez, which was just set, so the
        ' title reflects this form.
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Me.Icon = Haus6Start.Icon
        ''
        'Kopfdaten H5PSich1
        'Menus oben,
        '
        'Ueberschrift invers über 2 Textfelder
        LblSich1Ueb1.Left = 0
        ' Each label is placed below the one before it, plus an HH6 gap, so changing one height
        ' moves everything under it.
        LblSich1Ueb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
        LblSich1Ueb1.Height = HH24
        LblSich1Ueb1.Width = MenuStrip2.Width
        LblSich1Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblSich1Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        LblSich1Ueb1.Text = _
             "Sicherung aller Daten, links steht die Eingabeseite, rechts die Ausgabeseite."


        'Linke Seite
        'Eingabe-Ordner-Sicherung
        '
        LblSich1EchtLw1.Left = 0
        LblSich1EchtLw1.Top = LblSich1Ueb1.Top + LblSich1Ueb1.Height + HH6
        LblSich1EchtLw1.Height = HH24
        ' The two columns split the width left after a gap. With a header width of 1000 and HW45
        ' of 45, the left width is CInt(477.5) = 478, because VB rounds halves to even.
        LblSich1EchtLw1.Width = CInt((LblSich1Ueb1.Width - HW45) / 2)
        LblSich1EchtLw1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblSich1EchtLw1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        LblSich1EchtLw1.Text = " Eingabe-Ordner:"

        ' Each help label is an 18-wide white square over the right end of its caption label. Its
        ' Click handler shows a popup, and MouseEnter/MouseLeave recolour it.
        LblSich1EchtLw1Hilfe.Left = LblSich1EchtLw1.Left + LblSich1EchtLw1.Width - HW18
        LblSich1EchtLw1Hilfe.Top = LblSich1EchtLw1.Top
        LblSich1EchtLw1Hilfe.Height = HH24
        LblSich1EchtLw1Hilfe.Width = HW18
        LblSich1EchtLw1Hilfe.BackColor = Color.White
        'Eingabe-Ordner-Name
        '
        LblSich1EchtLw2.Left = 0
        LblSich1EchtLw2.Top = LblSich1EchtLw1.Top + LblSich1EchtLw1.Height
        LblSich1EchtLw2.Height = 2 * HH24
        LblSich1EchtLw2.Width = LblSich1EchtLw1.Width
        LblSich1EchtLw2.Text = Space(1) & Haus6DatenLw

        LblSich1EchtLw2Hilfe.Left = LblSich1EchtLw2.Left + LblSich1EchtLw2.Width - HW18
        LblSich1EchtLw2Hilfe.Top = LblSich1EchtLw2.Top
        LblSich1EchtLw2Hilfe.Height = HH24
        LblSich1EchtLw2Hilfe.Width = HW18
        LblSich1EchtLw2Hilfe.BackColor = Color.White
        ' The help square overlaps LblSich1EchtLw2; BringToFront keeps it drawn and clickable
        ' above that label.
        LblSich1EchtLw2Hilfe.BringToFront()

        'Eingabedaten Objekt-Nummer
        '

        ListViewEchtObjNr.Left = 0
        ListViewEchtObjNr.Top = LblSich1EchtLw2.Top + LblSich1EchtLw2.Height + HH6
        ListViewEchtObjNr.Height = HH450 + HH24
        ListViewEchtObjNr.Width = LblSich1EchtLw1.Width


        'Rechte Seite
        'I/O Laufwerks-Nr./Pfeil
        '
        LblSich1SichLw1.Left = LblSich1EchtLw1.Left + LblSich1EchtLw1.Width + HW57
        LblSich1SichLw1.Top = LblSich1EchtLw1.Top
        LblSich1SichLw1.Height = LblSich1EchtLw1.Height
        LblSich1SichLw1.Width = LblSich1Ueb1.Width - HW57 - LblSich1EchtLw1.Width
        LblSich1SichLw1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblSich1SichLw1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblSich1SichLw1.Text = "Ausgabe-Sicherungs-Laufwerk, Datenträger muss im Laufwerk liegen !"
        HLaenge = 20

        LblSich1SichLw1Hilfe.Left = LblSich1SichLw1.Left + LblSich1SichLw1.Width - HW18
        LblSich1SichLw1Hilfe.Top = LblSich1SichLw1.Top
        LblSich1SichLw1Hilfe.Height = HH24
        LblSich1SichLw1Hilfe.Width = HW18
        LblSich1SichLw1Hilfe.BackColor = Color.White
        'Listview Sicherungslaufwerke
        '
        ListViewSichLw.Left = LblSich1SichLw1.Left
        ListViewSichLw.Top = LblSich1SichLw1.Top + LblSich1SichLw1.Height
        ListViewSichLw.Height = HH120
        ListViewSichLw.Width = LblSich1SichLw1.Width
        '
        'Textfelder rechts Beginn
        LblSich1SichObj1.Left = LblSich1SichLw1.Left
        LblSich1SichObj1.Top = ListViewSichLw.Top + ListViewSichLw.Height + HH6
        LblSich1SichObj1.Height = HH24
        LblSich1SichObj1.Width = LblSich1SichLw1.Width
        LblSich1SichObj1.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        LblSich1SichObj1.Text = "Sicherung der Häuser im neuen Ausgabe-Ordner: "

        LblSich1SichObj1Hilfe.Left = LblSich1SichObj1.Left + LblSich1SichObj1.Width - HW18
        LblSich1SichObj1Hilfe.Top = LblSich1SichObj1.Top
        LblSich1SichObj1Hilfe.Height = HH24
        LblSich1SichObj1Hilfe.Width = HW18
        LblSich1SichObj1Hilfe.BackColor = Color.White
        'Ausgabe-Ordner-Name
        '
        LblSich1SichObj2.Left = LblSich1SichLw1.Left
        LblSich1SichObj2.Top = LblSich1SichObj1.Top + LblSich1SichObj1.Height
        LblSich1SichObj2.Height = 2 * HH24
        LblSich1SichObj2.Width = LblSich1SichLw1.Width
        ' Stays empty until a drive is selected. The backup routines copy into whatever path this
        ' label holds.
        LblSich1SichObj2.Text = Nothing
        LblSich1SichObj2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        'Textfelder rechts Ende
        '
        ListViewSichObjNr.Left = LblSich1SichObj1.Left
        ListViewSichObjNr.Top = LblSich1SichObj2.Top + LblSich1SichObj2.Height
        ' Makes the output list end at the same height as the input list. The left side from the
        ' shared top is HH24 + 2·HH24 + HH6 + HH450 + HH24. The right side above the list is HH24
        ' + HH120 + HH6 + HH24 + 2·HH24. The difference is HH450 − HH120, for example 450 − 120 =
        ' 330.
        Dim HListViewEchtObjNrBottom As Integer = 0
        HListViewEchtObjNrBottom = LblSich1EchtLw1.Height + LblSich1EchtLw2.Height + _
            HH6 + ListViewEchtObjNr.Height
        Dim HListViewSichObjNrTop As Integer = 0
        HListViewSichObjNrTop = LblSich1SichLw1.Height + ListViewSichLw.Height + HH6 + _
            LblSich1SichObj1.Height + LblSich1SichObj2.Height
        ListViewSichObjNr.Height = HListViewEchtObjNrBottom - HListViewSichObjNrTop
        ListViewSichObjNr.Width = LblSich1SichObj1.Width
        ListViewSichObjNr.Columns.Clear()
        ' A zero-width column 0 keeps the first visible column's text out of the item's main text.
        ListViewSichObjNr.Columns.Add(Nothing, 0)

        ListViewSichObjNr.Columns.Add("Nr.", HW57, HorizontalAlignment.Right)
        ListViewSichObjNr.Columns.Add("Straße", HW240, HorizontalAlignment.Left)
        ListViewSichObjNr.Columns.Add("letzte Sicherung", HW126, HorizontalAlignment.Center)
        ListViewSichObjNr.Items.Clear()
        ListViewSichObjNr.ListViewItemSorter = Nothing
        ' Returning here skips the fill calls below. The drive list stays empty, no destination
        ' folder is built and LblSich1SichObj2 stays blank.
        If Haus6Start.ListViewObjNr.Items.Count = 0 Then
            MsgBox("Noch kein Haus gespeichert !" & vbNewLine & _
                  "Nur Aufruf" & vbNewLine & _
                  ">Stammdaten Häuser/Konten/Wohnungen<" & vbNewLine & _
                  ">Häuser bearbeiten<" & vbNewLine & _
                  ">Haus erfassen< " & vbNewLine & "möglich !", _
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, HProgBez)
            Exit Sub
        End If
        '
        'ListViewEchtObjNr Columns füllen mit Eigentümer/Objekt-Daten
        HLaenge = 30
        ' The input list must be filled before its columns are mirrored into the output list.
        SubListViewEchtObjNrFuellen()
        'ListViewSichObjNr Columns füllen mit Eigentümer/Objekt-Daten
        SubListViewSichObjNrColumnsFuellen()

        'ListView aufbauen für Sicherungs-Laufwerke
        HLaenge = 40
        SubListViewSichLwFuellen()
		
ExitHere:
		Exit Sub
        '
ErrorHandler: 
		HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load !" & vbNewLine & _
		                  "Fehlerzeile = " & Erl
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	''' <summary>
	''' FileClose closes any files still open. Close then raises FormClosing, which may still offer
	''' a backup.
	''' </summary>
	Public Sub MnuSich1Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSich1Ende.Click
        FileClose()
        Me.Close()
    End Sub
    '
    Private Sub LblSich1SichObj1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1SichObj1Hilfe.Click
        ' Help text shown in a popup anchored 100 pixels right and 20 down from the caption
        ' label's top-left corner, converted to screen coordinates; a click closes it.
        Hilfe = "Bei jeder Sicherung wird ein neuer Ordner gebildet."
        Hilfe = Hilfe & vbNewLine & _
        "Der Name des neuen Ordners lautet 'Haus6Sich'. "
        Hilfe = Hilfe & vbNewLine & _
        "Der Name wird erweitert durch Datum und Uhrzeit."
        Hilfe = Hilfe & vbNewLine & _
        "Im neuen Ordner stehen die gesicherten Daten."

        'Hilfe
        Help.ShowPopup(Me, Hilfe, LblSich1SichObj1.PointToScreen(New Point(100, 20)))
        'Popup-Hilfe mit Klick schließen
    End Sub
    Private Sub LblSich1SichLw1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1SichLw1Hilfe.Click
        Hilfe = "Bei jeder Sicherung wird ein neuer Ordner gebildet."
        Hilfe = Hilfe & vbNewLine & _
        "Der Name des neuen Ordners lautet 'Haus6Sich'. "
        Hilfe = Hilfe & vbNewLine & _
        "Der Name wird erweitert durch Datum und Uhrzeit."
        Hilfe = Hilfe & vbNewLine & _
        "Im neuen Ordner stehen die gesicherten Daten."

        'Hilfe
        Help.ShowPopup(Me, Hilfe, LblSich1SichLw1.PointToScreen(New Point(100, 20)))
        'Popup-Hilfe mit Klick schließen
    End Sub
    ''' <summary>
    ''' Runs whenever the drive selection changes, including the automatic selection at load. It
    ''' marks the chosen drive and builds the destination path on it, creating folders as needed.
    ''' The result goes into LblSich1SichObj2 for the backup routines.
    ''' </summary>
    Private Sub ListViewSichLw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichLw.SelectedIndexChanged
        On Error GoTo ErrorHandler
        Dim HLaenge As Integer

        HLaenge = 400
        ' Changing the selection first raises this event with nothing selected; returning then
        ' keeps the old destination until the new one is selected.
        If ListViewSichLw.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        'Sicherungsobjekte-Daten löschen
        ListViewSichObjNr.Items.Clear()
        ' Alle gelöscht
        For Each LVItemSichLw In ListViewSichLw.Items
            ' Only the selected row shows "►" in column 0; all other rows are cleared.
            If LVItemSichLw.Selected = False Then
                LVItemSichLw.SubItems(0).Text = Nothing
            Else
                LVItemSichLw.SubItems(0).Text = "►"
            End If
        Next
        '
        HLaenge = 440
        Dim Vorhanden As Boolean = False
        HSich1Lw = Nothing
        '
        HLaenge = 460
        For Each LVItemSichLw In ListViewSichLw.SelectedItems
            ' Sub-item 1 holds DriveInfo.Name, a root such as "E:\" with its trailing backslash;
            ' a mount point such as "/media/usb" gets its separator, so folder names are appended.
            HSich1Lw = LVItemSichLw.SubItems(1).Text
            'Prüfen, ob auf dem Laufwerk ein Ordner für die geschützten Daten vorhanden ist
            'sonst selbst anlegen
            HDriveInfo = New System.IO.DriveInfo(HSich1Lw)
            If Not HSich1Lw.EndsWith(Path.DirectorySeparatorChar) Then HSich1Lw &= Path.DirectorySeparatorChar
            ' Compares root folder names with "=", which is case-sensitive, so a folder that
            ' differs only in letter case counts as missing.
            For Each HDirectoryInfo In HDriveInfo.RootDirectory.GetDirectories
                If HDirectoryInfo.Name = "ProgramData" Then
                    Vorhanden = True
                End If
            Next
            If Vorhanden = False Then
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & "ProgramData")
            End If
            'Prüfen, ob auf dem Laufwerk ein Ordner für die geschützten Haus6Daten vorhanden ist
            'sonst selbst anlegen
            HDirectoryInfo = New System.IO.DirectoryInfo(HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1))
            If Not HDirectoryInfo.Exists Then  'wenn Haus-Modul-Ordner nicht vorhanden, dann anlegen
                ' My.Computer.FileSystem.CreateDirectory also creates any missing parent folders
                ' along the path.
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1))
            End If

            'Sicherungsordner bilden
            'oder auf evt. vorhandenen Ordner übergehen
            HDirectoryInfo = New System.IO.DirectoryInfo(HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1) & "HAUS6Sicherung\")
            If Not HDirectoryInfo.Exists Then  'wenn Haus-Modul-Ordner nicht vorhanden, dann anlegen
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1) & "HAUS6Sicherung\")
            End If

            'Ordnernamen mit Datum, Stunde und Minute herstellen
            HSich1Text1 = Now
            HText2 = "Haus6Sich"
            HText2 = HText2 & "-" & Mid(HSich1Text1, 7, 4)
            HText2 = HText2 & "-" & Mid(HSich1Text1, 4, 2)
            HText2 = HText2 & "-" & VB.Left(HSich1Text1, 2)
            HText2 = HText2 & "-" & Mid(HSich1Text1, 12, 2)
            HText2 = HText2 & "-" & Mid(HSich1Text1, 15, 2)
            HSicherungsOrdnerNameTeil2 = HText2 & "\"
            HDirectoryInfo = New System.IO.DirectoryInfo(HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1) & "HAUS6Sicherung\" & HSicherungsOrdnerNameTeil2)
            ' Names only go down to the minute, so a second selection in the same minute reuses
            ' the existing folder.
            If Not HDirectoryInfo.Exists Then  'wenn Sicherungs-Ordner nicht vorhanden, dann anlegen
                My.Computer.FileSystem.CreateDirectory(HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1) & "HAUS6Sicherung\" & HSicherungsOrdnerNameTeil2)
            End If
            ' When several drives are selected, each gets its folders, but the label keeps the
            ' last one's path, and only that path receives copies.
            LblSich1SichObj2.Text = HSich1Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1) & "HAUS6Sicherung\" & HSicherungsOrdnerNameTeil2
        Next LVItemSichLw
ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & _
        ".ListViewSichLw.SelectedIndex" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Backs up every house in ListViewEchtObjNr into the folder shown in LblSich1SichObj2, after
    ''' the user confirms. FormClosing also calls this with Nothing arguments, which is fine because
    ''' neither argument is read.
    ''' </summary>
    Private Sub MnuSich1StartAlleObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich1StartAlleObj.Click
        On Error GoTo ErrorHandler
        If ListViewEchtObjNr.Items.Count = 0 Then
            Exit Sub
        End If
        '
        Dim HLaenge As Integer
        HLaenge = 80
        If MsgBox("Sicherung erfolgt vom Ordner" & vbNewLine & _
                  Haus6DatenLw & vbNewLine & _
                  "in den neuen Ordner" & vbNewLine & _
                  LblSich1SichObj2.Text & vbNewLine & _
                  "Sicherung aller Häuser und Buchungen vornehmen ?", _
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The output list is rebuilt from scratch, so it shows only the houses saved in this run.
        ListViewSichObjNr.Items.Clear()
        'Alle Häuser Objekte sichern
        HLaenge = 200
        For Z1 = 0 To ListViewEchtObjNr.Items.Count - 1
            LVItemEchtObjNr = ListViewEchtObjNr.Items.Item(Z1)
            HLaenge = 210
            HSich1Text1 = LVItemEchtObjNr.SubItems(1).Text
            ' The house number in sub-item 1 must be numeric and between 1 and 999. Otherwise the
            ' run stops with a message, and houses already copied stay in the destination.
            If Not IsNumeric(HSich1Text1) Then
                MsgBox("Internerner Fehler in Routine MnuSich1StartAlleObjHaus Nr. von 1 - 999 !Programmabbruch !", _
                            MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
            HLaenge = 212
            ' H6ObjNr is the shared input of SubSich1Obj1 and must be set before that call.
            H6ObjNr = CShort(HSich1Text1)
            HLaenge = 220
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
            HLaenge = 230
            SubSich1Obj1()

            '
            'Letzte Sichg in Haus-Listview aktualisieren
            'Sicherungstag Haus-Listview
            LVItemEchtObjNr.SubItems(7).Text = HTagesDatumTTMMJJJJ
            ' Rewrites a DD.MM.YYYY date as YYYYMMDD in sub-item 12, so that a plain string sort
            ' puts dates in time order. Clicking column 7 sorts on that sub-item.
            HSich1Text1 = VB.Right(HTagesDatumTTMMJJJJ, 4) & Mid(HTagesDatumTTMMJJJJ, 4, 2) & VB.Left(HTagesDatumTTMMJJJJ, 2)

            LVItemEchtObjNr.SubItems(12).Text = HSich1Text1
            'Aktualisiertes Objekt-Record im Listview ändern
            'ListViewSichObjNr mit letzter Sicherung aktualisieren
            '
            For Z3 = 0 To ListViewEchtObjNr.Columns.Count - 1
                HSich1Text1 = LVItemEchtObjNr.SubItems(Z3).Text
                If Z3 = 0 Then
                    LVItemSichObjNr = ListViewSichObjNr.Items.Add(HSich1Text1)
                Else
                    LVItemSichObjNr.SubItems.Add(HSich1Text1)
                End If
            Next Z3
            '
            'Aktualisierung Haus-Listview-Record
            '
            HLaenge = 250
            ' ListViewEchtObjNr is only a copy, so the main form's list row with the same house
            ' number is searched for and given the same two date fields.
            For Z4 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z4)
                HSich1Text1 = Haus6Start.LVItemObjNr.SubItems(1).Text
                If Not IsNumeric(HSich1Text1) Then
                    MsgBox("Internerner Fehler in Routine MnuSich1StartAlleObjHaus Nr. von 1 - 999 !Programmabbruch !", _
                                MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                    Exit Sub
                End If
                If H6ObjNr = CShort(HSich1Text1) Then
                    'Sicherung wurde erfolgreich durchgeführt
                    'Letzte Sichg in Haus-Listview aktualisieren
                    'Sicherungstag Haus-Listview
                    Haus6Start.LVItemObjNr.SubItems(7).Text = HTagesDatumTTMMJJJJ
                    HSich1Text1 = VB.Right(HTagesDatumTTMMJJJJ, 4) & Mid(HTagesDatumTTMMJJJJ, 4, 2) & VB.Left(HTagesDatumTTMMJJJJ, 2)
                    Haus6Start.LVItemObjNr.SubItems(12).Text = HSich1Text1
                End If
            Next
        Next
        '
        HLaenge = 260
        ' The final FileClose and cursor reset run only when the loop finishes without an early
        ' exit.
        FileClose()
        Me.Cursor = Cursors.Default
        MsgBox("Sicherung aller Häuser einschl. Buchungen beendet !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)

ExitHere:
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuSich1StartAlleObj, Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    '
    Private Sub MnuSich1StartMarkObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich1StartMarkObj.Click
        On Error GoTo ErrorHandler
        '
        Dim HLaenge As Integer = 50
        ' Unlike the full backup, this path tells the user when nothing is selected instead of
        ' returning silently.
        If ListViewEchtObjNr.SelectedItems.Count = 0 Then
            MsgBox("kein Haus zur Sicherung markiert !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If

        HLaenge = 80
        If MsgBox("Sicherung erfolgt vom Ordner" & vbNewLine & _
                  Haus6DatenLw & vbNewLine & _
                  "in den neuen Ordner" & vbNewLine & _
                  LblSich1SichObj2.Text & vbNewLine & _
                  "Sicherung für " & ListViewEchtObjNr.SelectedItems.Count & " markierte Häuser vornehmen ?", _
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
            Exit Sub
        End If
        Z2 = 0 'Zähler für Anzahl der Häuser
        HLaenge = 200

        For Each LVItemEchtObjNr In ListViewEchtObjNr.SelectedItems
            HLaenge = 210
            HSich1Text1 = LVItemEchtObjNr.SubItems(1).Text
            If Not IsNumeric(HSich1Text1) Then
                MsgBox("Internerner Fehler in Routine MnuSich1StartMarkObjHaus Nr. von 1 - 999 !Programmabbruch !", _
                            MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
            HLaenge = 212
            H6ObjNr = CShort(HSich1Text1)
            HLaenge = 220
            If H6ObjNr < 1 Or H6ObjNr > 999 Then
                MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, HProgBez)
                Exit Sub
            End If
            HLaenge = 230
            SubSich1Obj1()
            Z2 = Z2 + 1 'Anzahl der Häuser Sicherung
            '
            'Letzte Sichg in Haus-Listview aktualisieren
            'Sicherungstag Haus-Listview
            LVItemEchtObjNr.SubItems(7).Text = HTagesDatumTTMMJJJJ
            ' Same YYYYMMDD form as in the full backup, so sorting on sub-item 12 stays in time
            ' order.
            HSich1Text1 = VB.Right(HTagesDatumTTMMJJJJ, 4) & Mid(HTagesDatumTTMMJJJJ, 4, 2) & VB.Left(HTagesDatumTTMMJJJJ, 2)

            LVItemEchtObjNr.SubItems(12).Text = HSich1Text1
            '
            'Sichg Objekt-Listview
            '
            For Z1 = 0 To ListViewEchtObjNr.Columns.Count - 1
                HSich1Text1 = LVItemEchtObjNr.SubItems(Z1).Text
                If Z1 = 0 Then
                    LVItemSichObjNr = ListViewSichObjNr.Items.Add(HSich1Text1)
                End If
                If Z1 > 0 Then
                    LVItemSichObjNr.SubItems.Add(HSich1Text1)
                End If
            Next Z1
            '
            'Aktualisierung Haus-Listview-Record
            '
            HLaenge = 250
            ' Updating the main form's list here keeps its last-backup columns in step with this
            ' list after the form closes.
            For Z1 = 0 To Haus6Start.ListViewObjNr.Items.Count - 1
                Haus6Start.LVItemObjNr = Haus6Start.ListViewObjNr.Items.Item(Z1)
                HSich1Text1 = Haus6Start.LVItemObjNr.SubItems(1).Text
                If Not IsNumeric(HSich1Text1) Then
                    MsgBox("interner Fehler in Routine MnuSich1StartMarkObj.Click, Programmabbruch")
                    Exit Sub
                End If
                If H6ObjNr = CShort(HSich1Text1) Then
                    'Sicherung wurde erfolgreich durchgeführt
                    'Letzte Sichg in Haus-Listview aktualisieren
                    'Sicherungstag Haus-Listview
                    Haus6Start.LVItemObjNr.SubItems(7).Text = HTagesDatumTTMMJJJJ
                    HSich1Text1 = VB.Right(HTagesDatumTTMMJJJJ, 4) & Mid(HTagesDatumTTMMJJJJ, 4, 2) & VB.Left(HTagesDatumTTMMJJJJ, 2)
                    Haus6Start.LVItemObjNr.SubItems(12).Text = HSich1Text1
                End If
            Next Z1
            '
        Next LVItemEchtObjNr
        HLaenge = 255
        Me.Cursor = Cursors.Default

        HLaenge = 260
        FileClose()
        MsgBox("Sicherung für " & Z2 & " Häuser einschl. Buchungen beendet !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, HProgBez)

ExitHere:
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuSich1StartMarkObj, Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    Private Sub LblSich1EchtLw1Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1EchtLw1Hilfe.Click
        Hilfe = "Im Eingabe-Ordner stehen die aktuellen Daten als Eingabe für die Sicherung."
        'Hilfe
        Help.ShowPopup(Me, Hilfe, LblSich1EchtLw1.PointToScreen(New Point(100, 20)))
        'Popup-Hilfe mit Klick schließen
    End Sub
    ''' <summary>
    ''' The MouseEnter/MouseLeave pairs below only switch a control's back colour between
    ''' Haus6Start's enter and leave colours, to show which control is under the mouse.
    ''' </summary>
    Private Sub LblSich1EchtLw1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1EchtLw1Hilfe.MouseEnter
        LblSich1EchtLw1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblSich1SichLw1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1SichLw1Hilfe.MouseEnter
        LblSich1SichLw1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblSich1SichObj1Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1SichObj1Hilfe.MouseEnter
        LblSich1SichObj1Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblSich1EchtLw1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1EchtLw1Hilfe.MouseLeave
        LblSich1EchtLw1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich1SichLw1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1SichLw1Hilfe.MouseLeave
        LblSich1SichLw1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich1SichObj1Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1SichObj1Hilfe.MouseLeave
        LblSich1SichObj1Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblSich1EchtLw2Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSich1EchtLw2Hilfe.Click
        Hilfe = "Kopieren von links nach rechts,"
        Hilfe = Hilfe & vbNewLine & _
        "Klick auf den Startbefehl oben."
        'Hilfe
        Help.ShowPopup(Me, Hilfe, LblSich1EchtLw2.PointToScreen(New Point(100, 20)))
        'Popup-Hilfe mit Klick schließen
    End Sub
    Private Sub LblSich1EchtLw2Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1EchtLw2Hilfe.MouseEnter
        LblSich1EchtLw2Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblSich1EchtLw2Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich1EchtLw2Hilfe.MouseLeave
        LblSich1EchtLw2Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Shows "►" in column 0 of every selected house, so the selection stays visible when the list
    ''' loses focus. Returning when nothing is selected leaves the previous markers in place.
    ''' </summary>
    Private Sub ListViewEchtObjNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.SelectedIndexChanged
        On Error GoTo ErrorHandler
        '
        Dim HLaenge As Integer = 5
        '
        HLaenge = 10
        If ListViewEchtObjNr.Items.Count = 0 Then
            Exit Sub
        End If

        '
        If ListViewEchtObjNr.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        'Markierung in der 1. Spalte setzen
        For Each LVItemEchtObjNr In ListViewEchtObjNr.Items
            If LVItemEchtObjNr.Selected = False Then
                LVItemEchtObjNr.SubItems(0).Text = Nothing
            Else
                LVItemEchtObjNr.SubItems(0).Text = "►"
            End If
        Next

        '
        HLaenge = 90
        Me.Cursor = Cursors.Default

ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & _
        ".ListViewEchtObjNr.SelectedIndexChanged !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Before closing, checks HSich1Vorgenommen. If no house was backed up in this session, the
    ''' user is offered a full backup. Cancel is never set to True, so the form closes in every path
    ''' that gets past this handler.
    ''' </summary>
    Private Sub H5PSich1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error GoTo ErrorHandler
        '
        FileClose()

        If HSich1Vorgenommen = False Then
            result = MsgBox("Die Sicherung wurde noch nicht gestartet !" & vbNewLine & _
                          "Wollen Sie noch eine Sicherung vornehmen ?", _
                           MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo, HProgBez)
            '
            If result = MsgBoxResult.No Then
                ' Setting the flag first means a second close attempt does not ask again.
                HSich1Vorgenommen = True
                e.Cancel = False
                Exit Sub
            Else
                ' Any answer other than No runs the full backup, which still asks its own
                ' confirmation and returns at once when the list is empty.
                MnuSich1StartAlleObj_Click(Nothing, Nothing)
            End If
        End If
ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.Closing !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    Private Sub ListViewEchtObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseEnter
        ListViewEchtObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEchtObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseLeave
        ListViewEchtObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewSichLw_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseLeave
        ListViewSichLw.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub ListViewSichLw_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseEnter
        ListViewSichLw.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseEnter
        ListViewSichObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewSichObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseLeave
        ListViewSichObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Sorts ListViewEchtObjNr when column 1, 2, 3 or 7 is clicked. The caption's last character
    ''' shows the direction. Descending order is made by sorting ascending on a different sub-item:
    ''' column 1 uses sub-item 6, column 2 uses 11, column 3 uses 14 and column 7 uses 17. Ascending
    ''' uses 1, 19, 3 and 12.
    ''' </summary>
    Private Sub ListViewEchtObjNr_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewEchtObjNr.ColumnClick
        On Error GoTo ErrorHandler
        '
        If e.Column = 0 Then 'äußere Spalte wird nicht sortiert
            Exit Sub
        End If
        '
        Dim HLaenge As Integer
        '
        '   d. Spalten einheitlich, 1. Space als Füller und 2. Pfeil zu sortieren
        '
        HLaenge = 6

        HColTextGes = ListViewEchtObjNr.Columns.Item(e.Column).Text

        HLaenge = 7
        ' Drops the caption's last character. This text is used only when that character is one of
        ' the two direction marks; otherwise the full caption gets a mark appended.
        HColTextOhneSortPfeil = VB.Left(HColTextGes, Len(HColTextGes) - 1)
        HLaenge = 8
        HColZeichenRechts = VB.Right(HColTextGes, 1)
        HLaenge = 10
        Select Case e.Column
            '
            Case 1 'Haus-Nr. absteigend aufsteigend
                Select Case HColZeichenRechts
                    ' A caption ending in the up mark switches to descending; one ending in the
                    ' down mark, or with no mark yet, sorts ascending.
                    Case HPfeilSortAuf
                        HSortSpalte = 6
                        ' HSortSpalte must be set before the sorter is assigned. Assigning
                        ' ListViewItemSorter sorts the list at once, and the comparer reads the
                        ' shared HSortSpalte.
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 1
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 1
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
                HLaenge = 12
            Case 2 ' absteigend aufsteigend
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 11
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 19
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 19
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 3 ' Haus-Straße absteigend aufsteigend
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 14
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 3
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 3
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            Case 7 '   Letzte Sicherung in absteigend aufsteigend
                Select Case HColZeichenRechts
                    Case HPfeilSortAuf
                        HSortSpalte = 17
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAb
                    Case HPfeilSortAb
                        HSortSpalte = 12
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextOhneSortPfeil & HPfeilSortAuf
                    Case Else
                        HSortSpalte = 12
                        ListViewEchtObjNr.ListViewItemSorter = New CompareByColumnA
                        HColTextGes = HColTextGes & HPfeilSortAuf
                End Select
            ' Clicks on other columns do nothing, so their captions never get a mark.
            Case Else
                Exit Sub
        End Select

        '
        'Pfeile rauslöschen
        HLaenge = 20
        ' Removes a trailing direction mark from every caption, so at most one column shows a
        ' mark. The clicked column then gets its new caption.
        For Z1 = 0 To ListViewEchtObjNr.Columns.Count - 1
            HSortSpalte1 = ListViewEchtObjNr.Columns.Item(Z1).Text
            HSortSpalte2 = VB.Right(HSortSpalte1, 1)
            If HSortSpalte2 = HPfeilSortAuf Or HSortSpalte2 = HPfeilSortAb Then
                HSortSpalte1 = VB.Left(HSortSpalte1, Len(HSortSpalte1) - 1)
                ListViewEchtObjNr.Columns.Item(Z1).Text = HSortSpalte1
            End If
        Next Z1
        HLaenge = 110
        ListViewEchtObjNr.Columns.Item(e.Column).Text = HColTextGes
ExitHere:
        Exit Sub
        '
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewEchtObjNr_ColumnClick !" & vbNewLine & _
        "Fehlerzeile = " & VB.Erl
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' Compares two ListView rows by the text of sub-item HSortSpalte. That value is shared, so it
    ''' always follows the column chosen in the last header click.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer

        ''' <summary>
        ''' String.Compare is culture-aware and ascending. Dates sort correctly only on sub-item 12
        ''' because it holds YYYYMMDD text. A row with fewer sub-items than HSortSpalte + 1 lands in
        ''' the Catch block, which ends the program.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
               Implements IComparer.Compare
            Dim HLaenge As Integer = 22
            Try
                Return String.Compare( _
                    DirectCast(x, ListViewItem).SubItems(HSortSpalte).Text, _
                    DirectCast(y, ListViewItem).SubItems(HSortSpalte).Text _
                )
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PSich1.Sortierung Function Compare() !" & vbNewLine & _
                "Fehlerzeile = " & VB.Erl
                SubFehlermeldung()
                FileClose()
                End
            End Try
        End Function

    End Class

#End Region

End Class
