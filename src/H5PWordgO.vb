' Declares the controls of a Windows Forms dialog (menu items, separators, two list views, two
' transfer buttons and a save dialog) together with form-level state shared by the class's
' methods. The constructor builds the controls through InitializeComponent, and Dispose releases
' the components container before the base form cleans up. WithEvents lets event handlers bind to
' these controls with Handles clauses.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PWordgO
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field stays Nothing until InitializeComponent assigns it, so it must not be
    ''' touched before the constructor has run.
    ''' </summary>
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents ButtonUebergabeMarkierteEht As System.Windows.Forms.Button
    Friend WithEvents ButtonUebergabeAlleEht As System.Windows.Forms.Button
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Kept at class level so one item variable per list view is available to every method of the
    ''' class.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem

    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Dim HOpenFileDialogOK As Boolean

    Const TZ As String = ";"            ' Feldtrennzeichen im Text File zum Im- / Export

    Dim DNrWord As Short                ' Nr. Historie-Einzeleintrag letzter Eintrag 

    Dim H5PWordFileAus As String        ' Datei f. Verbuchung gOdB im Haus Export

    ''' <summary>
    ''' Short fields hold at most 32767, which bounds these heights and the object count.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short        ' ListViewObjNr Höhe wenn Konto nicht in Angebot / Schlußrechnung
    Dim HListViewObjNrHoeheKlein As Short       ' ListViewObjNr Höhe wenn Konto in Angebot / Schlußrechnung
    Dim HListViewObjNrMaxAnz As Short           ' Maximale Anzahl Objekte im ListView (im Moment gleich Anzahl Eintrg VS / VM

    ''' <summary>
    ''' Remains Nothing until a FileInfo is assigned, so reading its properties earlier raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim HFileInfoDaten As FileInfo      ' Informationen über die Datei

    ''' <summary>
    ''' The controls are created and wired here, so this call must come before any use of the
    ''' control fields.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on the finalizer path, where managed components must not be touched.
        If Disposing Then
            ' The container can be Nothing when no component was registered with it.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' Always called so the base form releases its own handle and child controls.
        MyBase.Dispose(Disposing)
    End Sub

End Class
