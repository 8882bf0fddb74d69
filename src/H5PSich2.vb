' Restores house data from a backup folder on a chosen drive into the program's data folder
' Haus6DatenLw. Loading the form fills the right-hand list with the houses already in Haus6DatenLw
' and then fills the drive list. Selecting the first drive cascades through
' ListViewSichLw_SelectedIndexChanged to the list of backup folders under HAUS6Sicherung, and
' selecting a folder fills the list of backed-up houses by probing numbered OBT files 1 to 999.
' The two start menu commands pass each chosen house number through the shared H6ObjNr to
' SubSich2Obj1, which copies that house's files across; both the right-hand list and the main
' form's list are then refilled. The LVItem fields and HSich2Text1 act as shared loop variables
' and scratch text across handlers, so their values depend on which routine ran last.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Friend Class H5PSich2
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' File number from FreeFile for reading one record of a backup OBT file; it is opened and
    ''' closed again within a single loop pass.
    ''' </summary>
    Private DNrSi2 As Short
    ''' <summary>
    ''' Name of the drive selected in ListViewSichLw, given a trailing directory separator so that
    ''' paths can be built onto it by plain concatenation.
    ''' </summary>
    Private HSich2Lw As String
    ''' <summary>
    ''' Reused for every existence test on single files, both in the backup folder and in
    ''' Haus6DatenLw.
    ''' </summary>
    Private HFileInfo As FileInfo
    Dim HDirectoryInfo As DirectoryInfo
    Dim HDirectoryInfoTeil2 As DirectoryInfo
    Dim HDriveInfo As DriveInfo
    ''' <summary>
    ''' These four items serve as For Each loop variables through "Me.", so after a loop each keeps
    ''' the last item enumerated. ListViewSichLw_SelectedIndexChanged relies on this when its
    ''' message reads the volume label of the selected drive.
    ''' </summary>
    Private LVItemEchtObjNr As ListViewItem
    Private LVItemSichLw As ListViewItem
    Private LVItemSichDir As ListViewItem
    Private LVItemSichObjNr As ListViewItem

    ''' <summary>
    ''' Lists the houses contained in the selected backup folder. Each possible house number 1 to
    ''' 999 is turned into a base file name by FunDatei6Name, and the number is listed only if that
    ''' name plus "OBT" exists. Street and backup date are read from record 1 of that file.
    ''' </summary>
    Private Sub SubListViewSichObjNrFuellen()

78:
        Try
            ListViewSichObjNr.Columns.Clear()
            ' Column 0 has no header and holds only the "►" selection marker that
            ' ListViewSichObjNr_SelectedIndexChanged writes.
            ListViewSichObjNr.Columns.Add(Nothing, HW18)
            ListViewSichObjNr.Columns.Add("Nr.", HW57, HorizontalAlignment.Right)
            ListViewSichObjNr.Columns.Add("Straße", HW330, HorizontalAlignment.Left)
            ListViewSichObjNr.Columns.Add("gesichert am", HW126, HorizontalAlignment.Center)

120:
            ListViewSichObjNr.Items.Clear()
            LblListViewSichObjNrLeer.Visible = False
            ' The sorter is removed so rows keep the order in which the loop adds them, which is
            ' ascending by house number.
            ListViewSichObjNr.ListViewItemSorter = Nothing
            For Each LVItemSichDir In ListViewSichDir.SelectedItems
                ' SubItems(1) of a folder row holds the folder's full path, as added in
                ' ListViewSichLw_SelectedIndexChanged.
                HSich2Text1 = LVItemSichDir.SubItems(1).Text

210:
                ' Every number is probed, so a folder holding houses 3 and 17 produces exactly two
                ' rows. An empty folder produces none and leaves the empty-folder label visible.
                For Z1 = 1 To 999
                    H6ObjNr = Z1
                    HDatei1 = Z1
212:
                    HDatei36 = FunDatei6Name(HDatei1)

214:
                    HFileInfo = New FileInfo(HSich2Text1 & "\" & HDatei36 & "OBT")

215:
                    If HFileInfo.Exists = True Then
                        ' FreeFile returns a file number not in use. The file is closed right
                        ' after the single read, so one file number is reused for every house.
                        DNrSi2 = FreeFile()
216:
                        ' Random mode with record length HObj6SatzLen reads fixed-length records
                        ' into the H6DObjSatz structure, so that length must match the structure's
                        ' layout.
                        FileOpen(DNrSi2, HSich2Text1 & "\" & HDatei36 & "OBT", OpenMode.Random, OpenAccess.Read, , HObj6SatzLen)

218:
                        ' Only the first record is read. It carries the street (ObjStr) and the
                        ' backup stamp (ObjlSich) shown in the list.
                        FileGet(DNrSi2, H6DObjSatz, 1)
220:
                        FileClose(DNrSi2)

                        HObjStr = H6DObjSatz.ObjStr
                        HObjlSich = H6DObjSatz.ObjlSich

                        LVItemSichObjNr = ListViewSichObjNr.Items.Add(CStr(Nothing))
225:
                        HFunAnz1 = Z1
                        ' The restore commands read this column back and pass it through IsNumeric
                        ' before using it as a house number, so its text must stay numeric.
                        LVItemSichObjNr.SubItems.Add(FunAnz3N(HFunAnz1))
230:
                        LVItemSichObjNr.SubItems.Add(Trim(HObjStr))
                        LVItemSichObjNr.SubItems.Add(HObjlSich)

                    End If
                Next Z1

            Next LVItemSichDir

            ' The empty-folder label is shown only after every selected folder has been scanned
            ' without finding an OBT file.
            If ListViewSichObjNr.Items.Count = 0 Then
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()
            End If

        Catch ex As Exception
            ' Err.Erl returns the last numeric line label passed before the error; a failure in
            ' FileGet, for example, reports 218. FileClose with no argument closes every file
            ' opened by FileOpen, and End then terminates the whole program.
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewSichObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' Lists the houses currently in Haus6DatenLw, the folder a restore overwrites, using the same
    ''' 1-to-999 probe of OBT files as the backup list. The street and date shown come from HObjStr
    ''' and HObjlSich. This method does not set them, so it relies on the values that SubObj6Open
    ''' and SubObj6GetH leave there; the file they open is then closed through DNr6Obj.
    ''' </summary>
    Private Sub SubListViewEchtObjNrFuellen()

        ' für Echt-Hausordner

        Try
            ListViewEchtObjNr.Columns.Clear()
            ' The first column has width 0, so its text (FunAnz3N of the number) is hidden, and
            ' the visible "Nr." column shows the plain number.
            ListViewEchtObjNr.Columns.Add(Nothing, 0)
            ListViewEchtObjNr.Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            ListViewEchtObjNr.Columns.Add("Straße", HW240, HorizontalAlignment.Left)
            ListViewEchtObjNr.Columns.Add("letzte Sicherung", HW126, HorizontalAlignment.Center)

120:
            ListViewEchtObjNr.Items.Clear()
            ' The sorter is removed so rows stay in ascending house-number order as added.
            ListViewEchtObjNr.ListViewItemSorter = Nothing

210:
            For Z1 = 1 To 999
                H6ObjNr = Z1
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)

                HFileInfo = New FileInfo(Haus6DatenLw & HDatei36 & "OBT")

                If HFileInfo.Exists = True Then
                    SubObj6Open()
                    SubObj6GetH()
220:
                    FileClose(DNr6Obj)

225:

                    HFunAnz1 = Z1
                    LVItemEchtObjNr = ListViewEchtObjNr.Items.Add(FunAnz3N(HFunAnz1))
                    LVItemEchtObjNr.SubItems.Add(Z1.ToString())

230:
                    LVItemEchtObjNr.SubItems.Add(Trim(HObjStr))
                    LVItemEchtObjNr.SubItems.Add(HObjlSich)

                End If
            Next Z1

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewEchtObjNrFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' Applies the font of Haus6Start.LblBsFontFelder to this form's labels and lists. Load calls
    ''' it before laying the controls out.
    ''' </summary>
    Private Sub SubBsFelderAkt()
55:
        Try

            LblSich2Ueb1.Font = Haus6Start.LblBsFontFelder.Font
            LblSich2SichLw.Font = Haus6Start.LblBsFontFelder.Font
            ListViewSichLw.Font = Haus6Start.LblBsFontFelder.Font
            ListViewSichDir.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewSichDirLeer.Font = Haus6Start.LblBsFontFelder.Font
            LblSich2SichObj3.Font = Haus6Start.LblBsFontFelder.Font
            ListViewSichObjNr.Font = Haus6Start.LblBsFontFelder.Font
            LblListViewSichObjNrLeer.Font = Haus6Start.LblBsFontFelder.Font
            LblSich2EchtLw1.Font = Haus6Start.LblBsFontFelder.Font
            LblSich2EchtLw2.Font = Haus6Start.LblBsFontFelder.Font
            LblSich2EchtLw3.Font = Haus6Start.LblBsFontFelder.Font
            ListViewEchtObjNr.Font = Haus6Start.LblBsFontFelder.Font

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubBsFelderAkt() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Load sets KeyPreview, so this handler sees keys before the focused control. The character
    ''' code from Asc is compared with the Keys values 27 (Escape) and 13 (Return), which equal
    ''' those character codes.
    ''' </summary>
    Private Sub H5PSich2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
11:
        Try
            Select Case Asc(eventArgs.KeyChar)
                ' Escape matches an empty case and is passed on unchanged.
                Case System.Windows.Forms.Keys.Escape
                Case System.Windows.Forms.Keys.Return
                    ' Clearing the character and setting Handled keeps Enter from reaching the
                    ' control; the sent TAB then moves focus to the next control.
                    eventArgs.KeyChar = Chr(0)
                    eventArgs.Handled = True
                    SendKeys.Send("{TAB}")
            End Select

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Form.KeyPress !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' Fills the drive list with every drive whose IsReady is True, showing its name and volume
    ''' label. Drives without media are left out. It then selects the first row, which starts the
    ''' chain that fills the backup folder list and the house list.
    ''' </summary>
    Private Sub SubListViewSichLwFuellen()
90:

        Try
            ListViewSichLw.Columns.Clear()

            ListViewSichLw.Columns.Add(Nothing, HW18)
            ListViewSichLw.Columns.Add("Laufwerk", HW75, HorizontalAlignment.Left)
            ' The name column takes whatever width is left after the marker column, the drive
            ' column and an HW24 margin. For example, a list 500 wide with those three terms
            ' totalling 120 gives a name column of 380.
            ListViewSichLw.Columns.Add("Name", ListViewSichLw.Width - HW18 - ListViewSichLw.Columns.Item(1).Width - HW24, HorizontalAlignment.Left)

120:
            ListViewSichLw.Items.Clear()

            For Each HDriveInfo In DriveInfo.GetDrives
                If HDriveInfo.IsReady = True Then

                    LVItemSichLw = ListViewSichLw.Items.Add(CStr(Nothing))
125:
                    LVItemSichLw.SubItems.Add(HDriveInfo.Name)
                    LVItemSichLw.SubItems.Add(HDriveInfo.VolumeLabel)
                End If
            Next

160:
            ' Selecting row 0 raises SelectedIndexChanged and thus
            ' ListViewSichLw_SelectedIndexChanged. With no ready drive the list is empty, and
            ' indexing row 0 raises an exception that the Catch block handles.
            ListViewSichLw.Items.Item(0).Selected = True

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubListViewSichLwFuellen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub


	''' <summary>
	''' Copies colours, size, icon and menu layout from Haus6Start, then stacks the left column
	''' (drive list, backup folders, backed-up houses) and the right column (target folder, warning,
	''' current houses). It fills the right-hand list first. Filling the drive list last selects a
	''' drive, which fills the remaining lists.
	''' </summary>
	Private Sub H5PSich2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
50:
		Try
        Me.ForeColor = Haus6Start.ForeColor
        BackColor = Haus6Start.BackColor
        Me.Width = Haus6Start.Width
        Me.Height = Haus6Start.Height
        ' SetBounds places the form at 0,0 with the main form's size, so it overrides the two
        ' lines above.
        Me.SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
        ' Required for H5PSich2_KeyPress to receive keys while a child control has focus.
        Me.KeyPreview = True
        SubBsFelderAkt()

        MenuStrip2.Left = Haus6Start.MenuStrip1.Left
        MenuStrip2.Top = Haus6Start.MenuStrip1.Top
        MenuStrip2.Height = Haus6Start.MenuStrip1.Height
        MenuStrip2.Width = Haus6Start.MenuStrip1.Width
        MenuStrip2.ForeColor = Haus6Start.MenuStrip1.ForeColor
        MenuStrip2.BackColor = Haus6Start.MenuStrip1.BackColor
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        MenuStrip2.ShowItemToolTips = True

        ' HProgBez is also the title of every message box on this form. The window caption is
        ' taken from HMeTextProgBezAnw after SubMeTextProgBezAnw has run.
        HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuSichSich2.Text
        SubMeTextProgBezAnw()
        Me.Text = HMeTextProgBezAnw
        Icon = Haus6Start.Icon


        LblSich2Ueb1.Left = 0
        LblSich2Ueb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
        LblSich2Ueb1.Height = HH24
        LblSich2Ueb1.Width = MenuStrip2.Width
        LblSich2Ueb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblSich2Ueb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblSich2Ueb1.Text = "Rücksicherung aller Daten, links steht die Eingabeseite, " &
                            "rechts die Ausgabeseite."

        LblSich2SichLw.Left = 0
        LblSich2SichLw.Top = LblSich2Ueb1.Top + LblSich2Ueb1.Height + HH9
        LblSich2SichLw.Height = HH24
        LblSich2SichLw.Width = HW520 + HW33
        LblSich2SichLw.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblSich2SichLw.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblSich2SichLw.Text = "Eingabe-Sicherungs-Laufwerk, Datenträger muss im Laufwerk liegen ! "

        ' The help label sits inside the right end of the header label, so it moves with that
        ' label's width.
        LblSich2SichLwHilfe.Left = LblSich2SichLw.Left + LblSich2SichLw.Width - HW18
        LblSich2SichLwHilfe.Top = LblSich2SichLw.Top
        LblSich2SichLwHilfe.Height = HH24
        LblSich2SichLwHilfe.Width = HW18

        ListViewSichLw.Left = 0
        ListViewSichLw.Top = LblSich2SichLw.Top + LblSich2SichLw.Height
        ListViewSichLw.Height = HH75 + HH12
        ListViewSichLw.Width = LblSich2SichLw.Width

        ListViewSichDir.Left = 0
        ListViewSichDir.Top = ListViewSichLw.Top + ListViewSichLw.Height + HH12
        ListViewSichDir.Height = HH180 + HH48
        ListViewSichDir.Width = ListViewSichLw.Width

        LblListViewSichDirLeer.Left = HW18
        LblListViewSichDirLeer.Top = ListViewSichDir.Top + HW24
        LblListViewSichDirLeer.Height = HH30
        LblListViewSichDirLeer.Text = "Kein Sicherungsordner vorhanden !"

        ' BringToFront keeps this help label above the list it overlaps.
        LblListViewSichDirHilfe.Left = ListViewSichDir.Left + ListViewSichDir.Width - HW33
        LblListViewSichDirHilfe.Top = ListViewSichDir.Top
        LblListViewSichDirHilfe.Height = HH24
        LblListViewSichDirHilfe.Width = HW18
        LblListViewSichDirHilfe.BackColor = Color.White
        LblListViewSichDirHilfe.BringToFront()

        LblSich2SichObj3.Left = 0
        LblSich2SichObj3.Top = ListViewSichDir.Top + ListViewSichDir.Height + HH12
        LblSich2SichObj3.Height = HH24
        LblSich2SichObj3.Width = LblSich2SichLw.Width
        LblSich2SichObj3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        LblSich2SichObj3.Text = "vorhandene Häuser im markierten Sicherungsordner:"

        ListViewSichObjNr.Left = 0
        ListViewSichObjNr.Top = LblSich2SichObj3.Top + LblSich2SichObj3.Height
        ListViewSichObjNr.Height = HH180 + HH24
        ListViewSichObjNr.Width = ListViewSichLw.Width

        LblListViewSichObjNrLeer.Left = HW18
        LblListViewSichObjNrLeer.Top = ListViewSichObjNr.Top + HH39
        LblListViewSichObjNrLeer.Height = HH24
        LblListViewSichObjNrLeer.Text = "Der Ordner ist leer !"


        LblSich2EchtLw1.Left = LblSich2SichLw.Left + LblSich2SichLw.Width + HW33
        LblSich2EchtLw1.Top = LblSich2SichLw.Top
        LblSich2EchtLw1.Height = HH24
        LblSich2EchtLw1.Width = LblSich2Ueb1.Width - LblSich2SichLw.Width - HW33
        LblSich2EchtLw1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblSich2EchtLw1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblSich2EchtLw1.Text = " Ausgabe-HAUS6-Ordner:"

        LblSich2EchtLw2.Left = LblSich2EchtLw1.Left
        LblSich2EchtLw2.Top = LblSich2EchtLw1.Top + LblSich2EchtLw1.Height
        LblSich2EchtLw2.Height = 2 * HH24
        LblSich2EchtLw2.Width = LblSich2EchtLw1.Width
        LblSich2EchtLw2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        ' The target folder shown here is also quoted in the restore confirmation messages through
        ' LblSich2EchtLw2.Text.
        LblSich2EchtLw2.Text = Space(1) & Haus6DatenLw

        LblSich2EchtLw3.Left = LblSich2EchtLw1.Left
        LblSich2EchtLw3.Top = LblSich2EchtLw2.Top + LblSich2EchtLw2.Height
        LblSich2EchtLw3.Height = HH24
        LblSich2EchtLw3.Width = LblSich2EchtLw1.Width
        LblSich2EchtLw3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor
        LblSich2EchtLw3.Text = " Die aktuellen Daten werden überschrieben."

        LblSich2EchtLw3Hilfe.Left = LblSich2EchtLw3.Left + LblSich2EchtLw3.Width - HW18
        LblSich2EchtLw3Hilfe.Top = LblSich2EchtLw3.Top
        LblSich2EchtLw3Hilfe.Height = LblSich2EchtLw3.Height
        LblSich2EchtLw3Hilfe.Width = HW18

        ' Hhoch1 is the height of the whole left stack, from the top of LblSich2SichLw to the
        ' bottom of ListViewSichObjNr, including the two HH12 gaps between lists.
        Dim Hhoch1 As Integer = 0
        Hhoch1 = LblSich2SichLw.Height + ListViewSichLw.Height + HH12 + ListViewSichDir.Height + HH12 +
            LblSich2SichObj3.Height + ListViewSichObjNr.Height

        Dim HEchtHoch1 As Integer = 0
        HEchtHoch1 = LblSich2EchtLw1.Height + LblSich2EchtLw2.Height + LblSich2EchtLw3.Height

        ListViewEchtObjNr.Left = LblSich2EchtLw1.Left
        ListViewEchtObjNr.Top = LblSich2EchtLw3.Top + LblSich2EchtLw3.Height
        ' The right column starts at the same top as the left, so subtracting the three right
        ' labels makes both columns end level. For example, Hhoch1 = 600 and HEchtHoch1 = 96 give
        ' a list height of 504.
        ListViewEchtObjNr.Height = Hhoch1 - HEchtHoch1
        ListViewEchtObjNr.Width = LblSich2EchtLw1.Width

        ' The current houses are listed before the drive list because filling the drive list
        ' immediately starts the backup-side chain.
        SubListViewEchtObjNrFuellen()

80:
        SubListViewSichLwFuellen()


        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".Load, Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' All files opened with FileOpen are closed before the form closes.
    ''' </summary>
    Public Sub MnuSich2Ende_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuSich2Ende.Click
        FileClose()
        Me.Close()

    End Sub

    Private Sub LblSich2EchtLw3Hilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich2EchtLw3Hilfe.Click

        Hilfe = "Hier stehen Ihre aktuellen Daten,"
        Hilfe = Hilfe & vbCrLf & "die mit den Daten der Sicherung überschrieben werden."
        ' The popup appears at 100,20 inside the label, converted to screen coordinates.
        Help.ShowPopup(LblSich2EchtLw3, Hilfe, LblSich2EchtLw3.PointToScreen(New Point(100, 20)))
    End Sub

    Private Sub LblSich2SichLwHilfe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich2SichLwHilfe.Click

        Hilfe = "Laufwerke für die Daten,"
        Hilfe = Hilfe & vbCrLf & "die zurückgesichert werden sollen."
        Hilfe = Hilfe & vbCrLf & "Kopieren von links nach rechts,"
        Hilfe = Hilfe & vbCrLf & "Klick auf den Startbefehl oben."

        Help.ShowPopup(Me, Hilfe, LblSich2SichLwHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' On each drive change this clears both backup-side lists and then checks the selected drive
    ''' in stages. The drive root must contain a ProgramData folder. The data folder path from
    ''' Haus6DatenLw must exist on that drive, and so must its HAUS6Sicherung subfolder. Each
    ''' subfolder there becomes one selectable backup set.
    ''' </summary>
    Private Sub ListViewSichLw_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichLw.SelectedIndexChanged
        Dim Vhanden1 As Boolean
        Dim SichDir1 As String
        Dim SichDir2 As String

        Try
            ' bei Laufwerkwechsel alles leerräumen und vorbereiten

400:
            ' A selection change fires once when the old row is deselected, with no rows selected,
            ' and again for the new row; the first call returns here.
            If ListViewSichLw.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ListViewSichDir.Items.Clear()

            ListViewSichObjNr.Items.Clear()
            LblListViewSichObjNrLeer.Visible = False


            ' Only the selected row shows the "►" marker in column 0.
            For Each Me.LVItemSichLw In ListViewSichLw.Items
                If LVItemSichLw.Selected = False Then
                    LVItemSichLw.SubItems(0).Text = Nothing
                Else
                    LVItemSichLw.SubItems(0).Text = "►"
                End If
            Next

440:
            Vhanden1 = False

460:
            ' With several rows selected, the last one enumerated determines HSich2Lw.
            For Each Me.LVItemSichLw In ListViewSichLw.SelectedItems
                HSich2Lw = LVItemSichLw.SubItems(1).Text
            Next

            HDriveInfo = New DriveInfo(HSich2Lw)
            ' DriveInfo names such as "E:\" already end with the separator, so the suffix is added
            ' only for names that lack it.
            If Not HSich2Lw.EndsWith(Path.DirectorySeparatorChar) Then HSich2Lw &= Path.DirectorySeparatorChar

470:
            ' The drive is accepted only if a folder named exactly "ProgramData" exists at its
            ' root; the search stops at the first match.
            For Each HDirectoryInfo In HDriveInfo.RootDirectory.GetDirectories
                If HDirectoryInfo.Name = "ProgramData" Then
                    Vhanden1 = True
                    Exit For
                End If
            Next

            If Vhanden1 = False Then
                LblListViewSichDirLeer.Visible = True
                LblListViewSichDirLeer.BringToFront()
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()

                ' LVItemSichLw still holds the selected drive from the loop above, so SubItems(2)
                ' is its volume label.
                MsgBox("Keine gesicherten Daten im Laufwerk " & HSich2Lw & Space(1) & LVItemSichLw.SubItems(2).Text & " gefunden." & vbCrLf _
                       & "Keine Rücksicherung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

480:
            SichDir1 = Nothing
            ' Builds the backup path by replacing the drive part of the data folder with the
            ' chosen drive. Mid drops the root of Haus6DatenLw ("C:\", or "/" on Unix).
            ' For example, with a drive "E:\" and Haus6DatenLw "C:\HAUS6\Daten\", the result is
            ' "E:\HAUS6\Daten\". Haus6DatenLw must end with a backslash.
            SichDir1 = HSich2Lw & Mid(Haus6DatenLw, Len(Path.GetPathRoot(Haus6DatenLw)) + 1)
            HDirectoryInfo = New DirectoryInfo(SichDir1)

            If HDirectoryInfo.Exists = False Then
                MsgBox("Ordner " & SichDir1 & " nicht im gewählten Laufwerk " & HSich2Lw & " gefunden." & vbCrLf _
                       & "Keine Rücksicherung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

500:
            SichDir2 = Nothing

510:
            ' Continuing the example in the comment above, this gives
            ' "E:\HAUS6\Daten\HAUS6Sicherung\".
            SichDir2 = SichDir1 & "HAUS6Sicherung\"
515:
            HDirectoryInfo = New DirectoryInfo(SichDir2)

520:
            If HDirectoryInfo.Exists = False Then
                MsgBox("Ordner " & SichDir2 & " nicht im gewählten Laufwerk " & HSich2Lw & " gefunden." & vbCrLf _
                       & "Keine Rücksicherung möglich !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If

530:
            ListViewSichDir.Columns.Clear()
            ListViewSichDir.Columns.Add(Nothing, HW18)
            ListViewSichDir.Columns.Add("Sicherungsordner für die Rücksicherung markieren !", _
                    ListViewSichLw.Width - HW33 - HW6, HorizontalAlignment.Left)
            ListViewSichDir.Items.Clear()
            ' The sorter is cleared while rows are added and is set again once all are in.
            ListViewSichDir.ListViewItemSorter = Nothing


            'Testen, ob Sicherungsdateien in sichdir2 vorhanden sind
            LblListViewSichDirLeer.Visible = False

590:
600:
            HDirectoryInfo = New DirectoryInfo(SichDir2)

660:
            ' Each direct subfolder becomes one row, with its full path in SubItems(1). Files
            ' directly inside HAUS6Sicherung are not listed.
            For Each HDirectoryInfoTeil2 In HDirectoryInfo.GetDirectories
670:
680:
                LVItemSichDir = ListViewSichDir.Items.Add(CStr(Nothing))
682:
                LVItemSichDir.SubItems.Add(HDirectoryInfoTeil2.FullName)

            Next HDirectoryInfoTeil2

684:
            ' Sortieren der Spalte 1 (ordnername)
                HSortSpalte = 1
                ' HSortSpalte must be set before the sorter is assigned, because CompareByColumnA
                ' reads it on every comparison. Assigning ListViewItemSorter sorts the list by
                ' full path, which orders the rows by folder name since they share the same
                ' parent.
                ListViewSichDir.ListViewItemSorter = New CompareByColumnA

685:
            ' With no backup set, both empty labels are shown and the house list stays empty.
            If ListViewSichDir.Items.Count = 0 Then
700:
                LblListViewSichDirLeer.Visible = True
                LblListViewSichDirLeer.BringToFront()
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()
                Exit Sub
            End If

730:
            ' Selecting the first folder raises ListViewSichDir_SelectedIndexChanged, which fills
            ' the house list.
            ListViewSichDir.Items.Item(0).Selected = True

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewSichLw.SelectedIndex, Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' The Delete key removes the selected backup folders from disk, recursively with all their
    ''' files. The user is asked once per folder, and answering No stops before any further folder
    ''' is deleted.
    ''' </summary>
    Private Sub ListViewSichDir_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewSichDir.KeyDown

        Try

20:
            If e.KeyCode <> System.Windows.Forms.Keys.Delete Then
                Exit Sub
            End If
            If ListViewSichDir.SelectedItems.Count = 0 Then
                Exit Sub
            End If

800:

            For Each Me.LVItemSichDir In ListViewSichDir.SelectedItems
                HSich2Text1 = LVItemSichDir.SubItems(1).Text
                If MsgBox("Ordner " & vbCrLf & HSich2Text1 & " löschen ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                    FileClose()
                    Exit Sub
                End If

                HDirectoryInfo = New DirectoryInfo(HSich2Text1)
                ' The second argument True deletes the folder together with all its contents.
                System.IO.Directory.Delete(HSich2Text1, True)
                ListViewSichDir.Items.Item(LVItemSichDir.Index).Remove()
                ' The house list is cleared because it was built from the folder just deleted.
                ListViewSichObjNr.Items.Clear()

            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewSichDir.Loeschen !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub
    ''' <summary>
    ''' Marks the selected backup folder and rebuilds the house list from it. If rows exist but none
    ''' is selected, SubListViewSichObjNrFuellen scans nothing and shows the empty-folder label.
    ''' </summary>
    Private Sub ListViewSichDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichDir.SelectedIndexChanged

        Try

12:
            ListViewSichObjNr.Items.Clear()
            LblListViewSichObjNrLeer.Visible = False

20:
            For Each Me.LVItemSichDir In ListViewSichDir.Items
                If LVItemSichDir.Selected = False Then
                    LVItemSichDir.SubItems(0).Text = Nothing
                Else
                    LVItemSichDir.SubItems(0).Text = "►"
                End If
            Next


            ' An empty folder list shows the empty-folder label directly, without scanning.
            If ListViewSichDir.Items.Count = 0 Then
                LblListViewSichObjNrLeer.Visible = True
                LblListViewSichObjNrLeer.BringToFront()

            Else
                SubListViewSichObjNrFuellen()
            End If

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewSichDir_SelectedIndex !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub

    Private Sub LblListViewSichDirHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblListViewSichDirHilfe.Click
        Hilfe = "Hier markieren Sie einen vorhandenen Sicherungsordner."
        Hilfe = Hilfe & vbCrLf & "Darunter stehen die gesicherten Häuser."
        Hilfe = Hilfe & vbCrLf & "Das Datum der ursprünglichen Sicherung können Sie dem Ordnernamen entnehmen."
        Hilfe = Hilfe & vbCrLf & "Sie können auch markierte Sicherungsordner mit der Entf-Taste löschen."

        Help.ShowPopup(Me, Hilfe, LblListViewSichDirHilfe.PointToScreen(New Point(100, 20)))
    End Sub

    ''' <summary>
    ''' Restores every house listed from the selected backup folder. One confirmation is asked per
    ''' selected folder, and No cancels the whole run. Afterwards both this form's right-hand list
    ''' and the main form's house list are refilled, and a message reports how many houses were
    ''' restored.
    ''' </summary>
    Private Sub MnuSich2StartAlleObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich2StartAlleObj.Click

        Try

60:
            If ListViewSichObjNr.Items.Count = 0 Then
                MsgBox("Keine Daten im Sicherungs-Ordner vorhanden !", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If

90:
            For Each Me.LVItemSichDir In ListViewSichDir.SelectedItems
                HSich2Text1 = LVItemSichDir.SubItems(1).Text
                If MsgBox("Rücksicherung erfolgt vom Ordner" & vbCrLf _
                          & HSich2Text1 & vbCrLf _
                          & "in den Ordner" & vbCrLf _
                          & LblSich2EchtLw2.Text & vbCrLf _
                          & "Rücksicherung für alle Häuser und Buchungen vornehmen ?", _
                          MsgBoxStyle.YesNo + MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                    Exit Sub
                End If

            Next
            Z2 = 0

100:
            ' Each row's SubItems(1) holds the formatted house number. Only rows whose text
            ' IsNumeric accepts are restored and counted.
            For ZObj1 = 0 To ListViewSichObjNr.Items.Count - 1
                LVItemSichObjNr = ListViewSichObjNr.Items.Item(ZObj1)
                HSich2Text1 = LVItemSichObjNr.SubItems(1).Text
                If IsNumeric(HSich2Text1) = True Then
                    ' Option Strict Off lets the text convert implicitly to the number type of
                    ' H6ObjNr.
                    H6ObjNr = HSich2Text1
                    SubSich2Obj1()
                    Z2 = Z2 + 1
                End If
            Next ZObj1

120:
            SubListViewEchtObjNrFuellen()
            ' The main form's house list is refilled and its first row selected, so it reflects
            ' the restored data.
            SubHaus6StartListViewObjNrFuellen()
            Haus6Start.ListViewObjNr.Items.Item(0).Selected = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(Z2 & " Häuser rückgesichert !", MsgBoxStyle.Information, HProgBez)

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuSich2StartAlleObj, Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub
    ''' <summary>
    ''' Copies the files of house H6ObjNr from the selected backup folder into Haus6DatenLw,
    ''' overwriting existing files. The OBT file is copied unconditionally, and the EHT, KTO and ZAL
    ''' files only if the backup contains them. A target file of those three types that has no
    ''' counterpart in the backup is left as it was.
    ''' </summary>
    Private Sub SubSich2Obj1()
        Dim SichDir As String

20:
        Try

30:
40:
            HDatei1 = H6ObjNr
            ' FunDatei6Name gives the base name shared by all four files of one house; the
            ' extension is appended directly to it.
            HDatei36 = FunDatei6Name(HDatei1)

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'Ordner Eingabe
            SichDir = Nothing

            For Each Me.LVItemSichDir In ListViewSichDir.SelectedItems
                ' The source folder is the last selected backup folder's full path plus a
                ' backslash.
                SichDir = LVItemSichDir.SubItems(1).Text & "\"
            Next

100:
            ' Overwrite is True. A missing source OBT raises an exception that the Catch block
            ' handles, but the house list is built only from existing OBT files.
            System.IO.File.Copy(SichDir & HDatei36 & "OBT", Haus6DatenLw & HDatei36 & "OBT", True)

            HFileInfo = New FileInfo(SichDir & HDatei36 & "EHT")
            If HFileInfo.Exists = True Then
                System.IO.File.Copy(SichDir & HDatei36 & "EHT", Haus6DatenLw & HDatei36 & "EHT", True)
            End If

            HFileInfo = New FileInfo(SichDir & HDatei36 & "KTO")
            If HFileInfo.Exists = True Then
                System.IO.File.Copy(SichDir & HDatei36 & "KTO", Haus6DatenLw & HDatei36 & "KTO", True)
            End If

            HFileInfo = New FileInfo(SichDir & HDatei36 & "ZAL")
            If HFileInfo.Exists = True Then
                System.IO.File.Copy(SichDir & HDatei36 & "ZAL", Haus6DatenLw & HDatei36 & "ZAL", True)
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".SubSich2Obj1, Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' Restores only the houses selected in the backup house list. Each one is checked to be
    ''' numeric and within 1 to 999. The first failing row stops the loop, and the houses copied
    ''' before it stay restored without the lists being refilled.
    ''' </summary>
    Private Sub MnuSich2StartMarkObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSich2StartMarkObj.Click

        Try

60:
            If ListViewSichObjNr.Items.Count = 0 Then
                MsgBox("Keine Daten im Sicherungs-Ordner vorhanden !", MsgBoxStyle.Question, HProgBez)
                Exit Sub
            End If
            If ListViewSichObjNr.SelectedItems.Count = 0 Then
                MsgBox("kein Haus zur Rücksicherung markiert !", MsgBoxStyle.Information, HProgBez)
                Exit Sub
            End If


90:
            For Each Me.LVItemSichDir In ListViewSichDir.SelectedItems
                HSich2Text1 = LVItemSichDir.SubItems(1).Text

                If MsgBox("Rücksicherung erfolgt vom Ordner" & vbCrLf _
                          & HSich2Text1 & vbCrLf _
                          & "in den Ordner" & vbCrLf _
                          & LblSich2EchtLw2.Text & vbCrLf _
                          & "Rücksicherung für die markierten Häuser einschl. Buchungen vornehmen ?", _
                          MsgBoxStyle.YesNo + MsgBoxStyle.Question, HProgBez) = MsgBoxResult.No Then
                    Exit Sub
                End If

            Next
            Z2 = 0

100:
            ' The loop runs only over selected rows. A row that fails either check ends the method
            ' at once.
            For Each Me.LVItemSichObjNr In ListViewSichObjNr.SelectedItems

                HSich2Text1 = LVItemSichObjNr.SubItems(1).Text
                If IsNumeric(HSich2Text1) = False Then
                    MsgBox("interner Fehler in H5PSich2 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If
                H6ObjNr = HSich2Text1
140:
                ' Numbers outside 1 to 999 are rejected because FunDatei6Name is only ever probed
                ' with that range when the lists are built.
                If H6ObjNr < 1 Or H6ObjNr > 999 Then
                    MsgBox("Haus Nr. von 1 - 999 !", MsgBoxStyle.Critical, HProgBez)
                    Exit Sub
                End If

                SubSich2Obj1()
                Z2 = Z2 + 1
            Next

120:
            SubListViewEchtObjNrFuellen()
            SubHaus6StartListViewObjNrFuellen()
            Haus6Start.ListViewObjNr.Items.Item(0).Selected = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(Z2 & " Häuser einschl. Buchungen rückgesichert !", MsgBoxStyle.Information, HProgBez)

            Exit Sub

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".MnuSich2StartMarkObj, Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try

    End Sub

    ''' <summary>
    ''' These hover handlers give the help labels and lists the Enter colour of Haus6Start while the
    ''' mouse is over them and the Leave colour afterwards.
    ''' </summary>
    Private Sub LblListViewSichDirHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewSichDirHilfe.MouseEnter
        LblListViewSichDirHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSich2EchtLw3Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich2EchtLw3Hilfe.MouseEnter
        LblSich2EchtLw3Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblSich2SichLwHilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich2SichLwHilfe.MouseEnter
        LblSich2SichLwHilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub LblListViewSichDirHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblListViewSichDirHilfe.MouseLeave
        LblListViewSichDirHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSich2EchtLw3Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich2EchtLw3Hilfe.MouseLeave
        LblSich2EchtLw3Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub LblSich2SichLwHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblSich2SichLwHilfe.MouseLeave
        LblSich2SichLwHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Moves the "►" marker to the selected house rows. When the selection becomes empty, the
    ''' markers are left as they were.
    ''' </summary>
    Private Sub ListViewSichObjNr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.SelectedIndexChanged

        Try
400:
            If ListViewSichObjNr.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            For Each Me.LVItemSichObjNr In ListViewSichObjNr.Items
                If LVItemSichObjNr.Selected = False Then
                    LVItemSichObjNr.SubItems(0).Text = Nothing
                Else
                    LVItemSichObjNr.SubItems(0).Text = "►"
                End If
            Next

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Name & ".ListViewSichObjNr.SelectedIndex, Fehlerzeile = " & CStr(Err.Erl)
            SubFehlermeldung()
            FileClose()
            End

        End Try
    End Sub

    Private Sub ListViewEchtObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseEnter
        ListViewEchtObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewEchtObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseLeave
        ListViewEchtObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewSichDir_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichDir.MouseLeave
        ListViewSichDir.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewSichDir_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichDir.MouseEnter
        ListViewSichDir.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewSichLw_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseEnter
        ListViewSichLw.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    Private Sub ListViewSichLw_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichLw.MouseLeave
        ListViewSichLw.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewSichObjNr_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseLeave
        ListViewSichObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewSichObjNr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewSichObjNr.MouseEnter
        ListViewSichObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub

    ''' <summary>
    ''' Sorts ListView rows by the text of column HSortSpalte, a value shared with the code that
    ''' assigns this sorter. String.Compare is culture-sensitive and case-sensitive, so "A\b" sorts
    ''' before "A\c" because the result is negative.
    ''' </summary>
    Friend Class CompareByColumnA
        Implements IComparer
        Public Function Compare(ByVal x As Object, _
                    ByVal y As Object) As Integer _
                    Implements IComparer.Compare

            ' Gib den  Vergleich des Textes zurück  
22:
            Try
                ' A row with fewer subitems than HSortSpalte + 1 raises an exception, which the
                ' Catch block reports before ending the program.
                Compare = String.Compare( _
                    CType(x, ListViewItem).SubItems(HSortSpalte).Text, _
                    CType(y, ListViewItem).SubItems(HSortSpalte).Text)
            Catch ex As Exception
                HSubFehlerText1 = "Fehler in der Routine H5PSich2.Sortierung Function Compare() !" & vbCrLf & "Fehlerzeile = " & CStr(Err.Erl)
                SubFehlermeldung()
                FileClose()
                End

            End Try

        End Function
    End Class
    ''' <summary>
    ''' Scratch text shared by several routines, holding either a backup folder path or a house
    ''' number read from a list row.
    ''' </summary>
    Private HSich2Text1 As String = Nothing
    Private HSich2Text2 As String = Nothing

End Class
