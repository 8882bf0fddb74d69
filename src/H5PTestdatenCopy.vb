' Copies the house data of a test installation into the live data folder and shows which numbered
' house records each folder holds before and after the copy. On load the form sizes itself to
' match Haus6Start and lays its controls out in three columns below a heading. It then fills the
' right list from the live folder and the left list from the test folder by probing record numbers
' 1 to 999. The start button copies every file of the test folder over the live folder, then
' rebuilds the right list and the main form's list. Most handlers share one error pattern: build a
' message with Err.Erl, show it, close all open files and end the program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class H5PTestdatenCopy
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' The test folder under ProgramData ends with a backslash because file names are appended to
	''' it directly, as in the probe for name plus "OBT" and in the label that shows the path.
	''' </summary>
	Private Haus6DatenTestLw As String = Environ("ProgramData") & "\HAUS6DatenTest\"
	''' <summary>
	''' HFileInfo is shared by both list-filling loops and by the copy loop, so it only holds
	''' whichever file was touched last.
	''' </summary>
	Dim HFileInfo As IO.FileInfo
	Dim HDirectoryInfo As IO.DirectoryInfo
	Dim LVItemEchtObjNr As ListViewItem
	Dim LVItemTestdatenObjNr As ListViewItem

	Public Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Builds the left list from the test folder: for each number from 1 to 999 whose house file
	''' exists, it reads the record header and adds one row with the number and the trimmed street
	''' text.
	''' </summary>
	Private Sub SubListViewTestdatenObjNrFuellen()
70:
		' The bare numeric labels in each routine exist so that Err.Erl can report the most recent
		' one passed; for example, an error raised between 210 and 220 reports 210 in the message.
		On Error GoTo ErrorHandler
		With ListViewTestdatenObjNr
			.Columns.Clear()
			' The first column has width 0 and holds the text from FunAnz3N, so the visible number
			' comes from the second column.
			.Columns.Add(Nothing, 0) 'Key
            .Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            .Columns.Add("Straße", HW250, HorizontalAlignment.Left)
120:
            .Items.Clear()
			' Clearing the sorter keeps rows in insertion order, which here is ascending record
			' number.
			.ListViewItemSorter = Nothing
210:
            ' The number is stored in H6ObjNr and HDatei1 before the calls below, and
            ' FunDatei6Name turns HDatei1 into the base file name that the extension "OBT" is
            ' appended to.
            For Z1 = 1 To 999
                H6ObjNr = Z1
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)
                HFileInfo = New IO.FileInfo(Haus6DatenTestLw & HDatei36 & "OBT")
                ' Numbers without a file add no row, so gaps in the numbering stay as gaps in the
                ' list.
                If HFileInfo.Exists Then
                    DNr6Obj = FreeFile()
                    ' The test file is opened here directly with a free file number and the record
                    ' length HObj6SatzLen, while SubObj6GetH runs with DNr6Obj open and HObjStr is
                    ' read afterwards for the street column.
                    FileOpen(DNr6Obj, Haus6DatenTestLw & HDatei36 & "OBT", OpenMode.Random, OpenAccess.ReadWrite, , HObj6SatzLen)
                    SubObj6GetH()
220:
                    ' The file is closed on every pass so that at most one handle is open at a
                    ' time across up to 999 files.
                    FileClose(DNr6Obj)
225:
                    HFunAnz1 = Z1
                    LVItemTestdatenObjNr = .Items.Add(FunAnz3N(HFunAnz1))
                    LVItemTestdatenObjNr.SubItems.Add(Z1.ToString)
230:
                    LVItemTestdatenObjNr.SubItems.Add(Trim(HObjStr))
                End If
            Next Z1
240: ' Ende
        End With 'ListViewTestdatenObjNr

        Exit Sub
ErrorHandler:
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewTestdatenObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		' FileClose without arguments closes every file opened with FileOpen before End stops the
		' whole program.
		FileClose()
		End
	End Sub
    ''' <summary>
    ''' Builds the right list in the same way as the left one, but probes Haus6DatenLw and opens
    ''' each found file through SubObj6Open; it runs again after a copy so the right side shows the
    ''' overwritten data.
    ''' </summary>
    Private Sub SubListViewEchtObjNrFuellen()
70:
        On Error GoTo ErrorHandler
        With ListViewEchtObjNr
            .Columns.Clear()
            .Columns.Add(Nothing, 0) 'Key
            .Columns.Add("Nr.", HW45, HorizontalAlignment.Right)
            .Columns.Add("Straße", HW250, HorizontalAlignment.Left)
120:
            .Items.Clear()
            .ListViewItemSorter = Nothing
210:
            For Z1 = 1 To 999

                H6ObjNr = Z1
                HDatei1 = Z1
                HDatei36 = FunDatei6Name(HDatei1)
                HFileInfo = New IO.FileInfo(Haus6DatenLw & HDatei36 & "OBT")
                ' A missing file jumps straight to the Next so no row is added for that number.
                If HFileInfo.Exists = False Then
                    GoTo nxtz1
                End If

                SubObj6Open()
                SubObj6GetH()
220:
                FileClose(DNr6Obj)
225:
                HFunAnz1 = Z1
                LVItemEchtObjNr = .Items.Add(FunAnz3N(HFunAnz1))
                LVItemEchtObjNr.SubItems.Add(Z1.ToString)
230:
                LVItemEchtObjNr.SubItems.Add(Trim(HObjStr))
nxtz1:
            Next Z1
        End With 'ListViewEchtObjNr

        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewEchtObjNrFuellen !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Copies the fonts chosen on Haus6Start, held in its hidden font labels, onto this form's
    ''' menu, labels, lists and button; called on load and again after the field font is changed
    ''' from the menu.
    ''' </summary>
    Private Sub SubBsFelderAkt()
55:
        On Error GoTo ErrorHandler
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        LblTestdatenCopyUeb1.Font = Haus6Start.LblBsFontFelder.Font
        LblTestdatenCopyTestLw1.Font = Haus6Start.LblBsFontFelder.Font
        LblTestdatenCopyTestLw2.Font = Haus6Start.LblBsFontFelder.Font
        ListViewTestdatenObjNr.Font = Haus6Start.LblBsFontFelder.Font
        ButtonTestdatenCopyStart.Font = Haus6Start.LblBsFontFelder.Font
        LblTestdatenCopyEchtLw1.Font = Haus6Start.LblBsFontFelder.Font
        LblTestdatenCopyEchtLw2.Font = Haus6Start.LblBsFontFelder.Font
        LblTestdatenCopyEchtLw3.Font = Haus6Start.LblBsFontFelder.Font
        ListViewEchtObjNr.Font = Haus6Start.LblBsFontFelder.Font
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubBsFelderAkt() !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' With KeyPreview set in Load, the form sees keys first; Asc of the key character is compared
    ''' with Keys values, so Enter matches 13 and Escape matches 27.
    ''' </summary>
    Private Sub H5PTestdatenCopy_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
111:
        On Error GoTo ErrorHandler
        Select Case Asc(eventArgs.KeyChar)
            Case System.Windows.Forms.Keys.Escape
            Case System.Windows.Forms.Keys.Enter
                ' Clearing the character and marking it handled stops the focused control from
                ' acting on Enter, and the sent Tab moves focus to the next control; Escape is
                ' matched but does nothing.
                eventArgs.KeyChar = Chr(0)
                eventArgs.Handled = True
                SendKeys.Send("{TAB}")
        End Select
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Form.KeyPress !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

	''' <summary>
	''' Sets colors, size and icon from Haus6Start, lays out the heading, the test column, the start
	''' button and the live column from the menu strip's size, and fills both lists.
	''' </summary>
	Private Sub H5PTestdatenCopy_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
10:
		On Error GoTo ErrorHandler

		ForeColor = Haus6Start.ForeColor
		BackColor = Haus6Start.BackColor
		Width = Haus6Start.Width
		Height = Haus6Start.Height
		' SetBounds also moves the form to the top left corner, which the width and height
		' settings alone do not do.
		SetBounds(0, 0, Haus6Start.Width, Haus6Start.Height)
		KeyPreview = True
		SubBsFelderAkt()
		MenuStrip2.Left = Haus6Start.MenuStrip1.Left
		MenuStrip2.Top = Haus6Start.MenuStrip1.Top
		MenuStrip2.Height = Haus6Start.MenuStrip1.Height
		MenuStrip2.Width = Haus6Start.MenuStrip1.Width
        ' HProgBez is reused later as the title of every message box, and SubMeTextProgBezAnw
        ' builds the caption from it into HMeTextProgBezAnw.
        HProgBez = "HAUS6.17.1 Test  " & Haus6Start.MnuStTestDatenCopy.Text
        SubMeTextProgBezAnw()
        Text = HMeTextProgBezAnw
        Icon = Haus6Start.Icon

        MnuAnsicht.BackColor = Haus6Start.MenuStrip1.BackColor

        LblTestdatenCopyUeb1.Left = 0
        LblTestdatenCopyUeb1.Top = MenuStrip2.Top + MenuStrip2.Height + HH6
        LblTestdatenCopyUeb1.Height = HH30
        LblTestdatenCopyUeb1.Width = MenuStrip2.Width
        LblTestdatenCopyUeb1.Text = "Einmalige Übernahme der Häuser aus der Testversion in die echte Version, links steht die Eingabeseite, rechts die Ausgabeseite."
        LblTestdatenCopyUeb1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblTestdatenCopyUeb1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor

        LblTestdatenCopyTestLw1.Left = 0
        LblTestdatenCopyTestLw1.Top = LblTestdatenCopyUeb1.Top + LblTestdatenCopyUeb1.Height + HH9
        LblTestdatenCopyTestLw1.Height = HH30
        ' Option Strict Off lets the Double from the division be rounded into the integer Width;
        ' for a menu strip 1000 wide this gives 333.
        LblTestdatenCopyTestLw1.Width = MenuStrip2.Width / 3
        LblTestdatenCopyTestLw1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblTestdatenCopyTestLw1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblTestdatenCopyTestLw1.Text = "Eingabe Ordner der Testdaten:"

        LblTestdatenCopyTestLwHilfe.Left = LblTestdatenCopyTestLw1.Left + LblTestdatenCopyTestLw1.Width - HW18
        LblTestdatenCopyTestLwHilfe.Top = LblTestdatenCopyTestLw1.Top
        LblTestdatenCopyTestLwHilfe.Height = LblTestdatenCopyTestLw1.Height
        LblTestdatenCopyTestLwHilfe.Width = HW18

        LblTestdatenCopyTestLw2.Left = 0
        LblTestdatenCopyTestLw2.Top = LblTestdatenCopyTestLw1.Top + LblTestdatenCopyTestLw1.Height
        LblTestdatenCopyTestLw2.Height = LblTestdatenCopyTestLw1.Height
        LblTestdatenCopyTestLw2.Width = LblTestdatenCopyTestLw1.Width
        ' The leading space is only a visual margin; code that reads a path back from such a label
        ' has to trim it.
        LblTestdatenCopyTestLw2.Text = Space(1) & Haus6DatenTestLw

        ListViewTestdatenObjNr.Left = 0
        ListViewTestdatenObjNr.Top = LblTestdatenCopyTestLw2.Top + LblTestdatenCopyTestLw2.Height
        ListViewTestdatenObjNr.Height = HH450 + LblTestdatenCopyTestLw1.Height
        ListViewTestdatenObjNr.Width = LblTestdatenCopyTestLw1.Width

        ButtonTestdatenCopyStart.Left = ListViewTestdatenObjNr.Left + ListViewTestdatenObjNr.Width
        ' The button sits HW126 below the top of the left list and spans the middle column.
        ButtonTestdatenCopyStart.Top = ListViewTestdatenObjNr.Top + HW126
        ButtonTestdatenCopyStart.Height = LblTestdatenCopyTestLw1.Height * 2
        ButtonTestdatenCopyStart.Width = ListViewTestdatenObjNr.Width - HW24
        ButtonTestdatenCopyStart.Text = "Start für die Übernahme der Häuser aus der Testversion in die echte Version"


        LblTestdatenCopyEchtLw1.Left = ButtonTestdatenCopyStart.Left + ButtonTestdatenCopyStart.Width
        LblTestdatenCopyEchtLw1.Top = LblTestdatenCopyTestLw1.Top
        LblTestdatenCopyEchtLw1.Height = LblTestdatenCopyTestLw1.Height
        ' The right column gets whatever width is left; for a menu width of 1200 the left column
        ' is 400, the button is 400 minus HW24, so the right column is 400 plus HW24.
        LblTestdatenCopyEchtLw1.Width = LblTestdatenCopyUeb1.Width - LblTestdatenCopyTestLw1.Width - ButtonTestdatenCopyStart.Width
        LblTestdatenCopyEchtLw1.BackColor = Haus6Start.LblFarbeGruenH6Logo.BackColor
        LblTestdatenCopyEchtLw1.ForeColor = Haus6Start.LblFarbeGelbH6Logo.BackColor
        LblTestdatenCopyEchtLw1.Text = " Ausgabe Ordner für die echte Version:"

        LblTestdatenCopyEchtLw2.Left = LblTestdatenCopyEchtLw1.Left
        LblTestdatenCopyEchtLw2.Top = LblTestdatenCopyEchtLw1.Top + LblTestdatenCopyEchtLw1.Height
        LblTestdatenCopyEchtLw2.Height = LblTestdatenCopyEchtLw1.Height
        LblTestdatenCopyEchtLw2.Width = LblTestdatenCopyEchtLw1.Width
        ' This label's text is the destination path used later by the confirmation message and the
        ' copy itself.
        LblTestdatenCopyEchtLw2.Text = Space(1) & Haus6DatenLw
        LblTestdatenCopyEchtLw2.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        LblTestdatenCopyEchtLw3.Left = LblTestdatenCopyEchtLw1.Left
        LblTestdatenCopyEchtLw3.Top = LblTestdatenCopyEchtLw2.Top + LblTestdatenCopyEchtLw2.Height
        LblTestdatenCopyEchtLw3.Height = HH45
        LblTestdatenCopyEchtLw3.Width = LblTestdatenCopyEchtLw1.Width
        LblTestdatenCopyEchtLw3.Text = " Die aktuellen Daten der Häuser werden überschrieben."
        LblTestdatenCopyEchtLw3.BackColor = Haus6Start.LblFarbeGainsboro.BackColor

        LblTestdatenCopyEchtLw3Hilfe.Left = LblTestdatenCopyEchtLw3.Left + LblTestdatenCopyEchtLw3.Width - HW18
        LblTestdatenCopyEchtLw3Hilfe.Top = LblTestdatenCopyEchtLw3.Top
        LblTestdatenCopyEchtLw3Hilfe.Height = LblTestdatenCopyEchtLw3.Height
        LblTestdatenCopyEchtLw3Hilfe.Width = HW18

        ListViewEchtObjNr.Left = LblTestdatenCopyEchtLw1.Left
        ListViewEchtObjNr.Top = LblTestdatenCopyEchtLw3.Top + LblTestdatenCopyEchtLw3.Height
        ListViewEchtObjNr.Height = HH450
        ListViewEchtObjNr.Width = LblTestdatenCopyEchtLw1.Width

        ' The live list is filled before the test list, and both are complete before the form is
        ' shown.
        SubListViewEchtObjNrFuellen()
40:
		SubListViewTestdatenObjNrFuellen()
		Exit Sub
ErrorHandler:
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
	End Sub
	''' <summary>
	''' Closes all open files before closing the form, and has no error handler of its own.
	''' </summary>
	Public Sub MnuTestdatenCopyEnde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuTestdatenCopyEnde.Click
		FileClose()
		Me.Close()
	End Sub
	''' <summary>
	''' Copies all files of the test folder into the live folder after a confirmation, then
	''' refreshes both the right list and the list on Haus6Start and selects its first entry.
	''' </summary>
	Private Sub ButtonTestdatenCopyStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestdatenCopyStart.Click
30:
        On Error GoTo ErrorHandler

        ' The count comes from the list built at load time; the folder is not checked again here.
        If ListViewTestdatenObjNr.Items.Count = 0 Then
            MsgBox("Kein Haus in den Testdaten vorhanden !", MsgBoxStyle.Question + MsgBoxStyle.OkOnly, HProgBez)
            Exit Sub
        End If

60:
        ' Answering No leaves both folders untouched.
        If MsgBox("Übernahme erfolgt vom Ordner" & vbCrLf & Haus6DatenTestLw & vbCrLf & "in den Ordner" & vbCrLf & LblTestdatenCopyEchtLw2.Text & vbCrLf & "Vorhandene Daten werden überschrieben." & vbCrLf & "Übernahme für alle Häuser und Buchungen vornehmen ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, HProgBez) = MsgBoxResult.No Then
            Exit Sub
        End If
65:
        HDirectoryInfo = New IO.DirectoryInfo(Haus6DatenTestLw)
68:
        ' GetFiles returns every file in the test folder itself, whatever its extension, but
        ' nothing from subfolders.
        For Each HFileInfo In HDirectoryInfo.GetFiles
70:
            ' Trim strips the margin space from the label text to get the destination folder, and
            ' the True argument overwrites existing files of the same name.
            System.IO.File.Copy(HFileInfo.FullName, Trim(LblTestdatenCopyEchtLw2.Text) & HFileInfo.Name, True)
        Next
80:
        ' The right list is rebuilt from disk so it shows the data just copied, and the main
        ' form's list is refilled so it matches.
        SubListViewEchtObjNrFuellen()
        SubHaus6StartListViewObjNrFuellen()
        Haus6Start.ListViewObjNr.Items(0).Selected = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("alle Häuser übernommen !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, HProgBez)
		Exit Sub
ErrorHandler:
		HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".ButtonTestdatenCopyStart !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
		SubFehlermeldung()
		FileClose()
		End
	End Sub

    ''' <summary>
    ''' Shows a help popup at a point 100 right and 20 down from the label's top left corner,
    ''' converted to screen coordinates.
    ''' </summary>
    Private Sub LblTestdatenCopyEchtLw3Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyEchtLw3Hilfe.Click
        Hilfe = "Hier stehen Ihre Daten der echten Version."
        Help.ShowPopup(LblTestdatenCopyEchtLw3, Hilfe, LblTestdatenCopyEchtLw3.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    Private Sub LblTestdatenCopyTestLwHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyTestLwHilfe.Click
        Hilfe = "Ordner der Testdaten:"
        ' This popup is attached to the form itself rather than to the label.
        Help.ShowPopup(Me, Hilfe, LblTestdatenCopyTestLwHilfe.PointToScreen(New System.Drawing.Point(100, 20)))
    End Sub

    ''' <summary>
    ''' The hover handlers switch the button, help labels and lists between the enter and leave
    ''' colors kept on Haus6Start.
    ''' </summary>
    Private Sub ButtonTestdatenCopyStart_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestdatenCopyStart.MouseEnter
        ButtonTestdatenCopyStart.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ButtonTestdatenCopyStart_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestdatenCopyStart.MouseLeave
        ButtonTestdatenCopyStart.BackColor = Haus6Start.LblColorLeave.BackColor

    End Sub
    Private Sub LblTestdatenCopyEchtLw3Hilfe_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyEchtLw3Hilfe.MouseEnter
        LblTestdatenCopyEchtLw3Hilfe.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub LblTestdatenCopyEchtLw3Hilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyEchtLw3Hilfe.MouseLeave
        LblTestdatenCopyEchtLw3Hilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
    Private Sub LblTestdatenCopyTestLwHilfe_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTestdatenCopyTestLwHilfe.MouseLeave
        LblTestdatenCopyTestLwHilfe.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    ''' <summary>
    ''' Lets Haus6Start pick a new background color and then copies it to this form; only the form's
    ''' own back color is updated here.
    ''' </summary>
    Private Sub MnuAnsichtBsBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsBackColor.Click
34:
        On Error GoTo ErrorHandler

        Haus6Start.SubBsBackColor()
        BackColor = Haus6Start.BackColor
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsBackColor !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Lets Haus6Start pick the field font, then reapplies it to this form's controls through
    ''' SubBsFelderAkt.
    ''' </summary>
    Private Sub MnuAnsichtBsFontFelder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontFelder.Click
50:
        On Error GoTo ErrorHandler
        Haus6Start.SubBsSchriftFelder()
        SubBsFelderAkt()
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontFelder !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub
    ''' <summary>
    ''' Lets Haus6Start pick the menu font, and only this form's menu strip takes it over.
    ''' </summary>
    Private Sub MnuAnsichtBsFontMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnsichtBsFontMenus.Click
40:
        On Error GoTo ErrorHandler
        Haus6Start.SubBsSchriftMenus()
        MenuStrip2.Font = Haus6Start.LblBsFontMenus.Font
        Exit Sub
ErrorHandler:
        HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".MnuAnsichtBsFontMenus !" & vbNewLine & "Fehlerzeile = " & CStr(Err.Erl)
        SubFehlermeldung()
        FileClose()
        End
    End Sub

    ''' <summary>
    ''' The list colors change on hover in the same way as the button's.
    ''' </summary>
    Private Sub ListViewEchtObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseEnter
        ListViewEchtObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewEchtObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEchtObjNr.MouseLeave
        ListViewEchtObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub

    Private Sub ListViewTestdatenObjNr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewTestdatenObjNr.MouseEnter
        ListViewTestdatenObjNr.BackColor = Haus6Start.LblColorEnter.BackColor
    End Sub
    Private Sub ListViewTestdatenObjNr_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewTestdatenObjNr.MouseLeave
        ListViewTestdatenObjNr.BackColor = Haus6Start.LblColorLeave.BackColor
    End Sub
End Class
