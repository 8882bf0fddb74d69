' Declares part of a form: menu items, separators, labels, text boxes, a list view and a cancel
' button, plus private fields that hold the form's working state. Option Strict forbids implicit
' narrowing and late binding, and Option Infer Off means every local must be given an explicit
' type.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.OleDb
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAnw
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer

    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' WithEvents lets handlers in this class attach with Handles clauses, and assigning a new
    ''' control to such a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblAnwTxtAnwNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAnwSpEnde As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewAnwNr As System.Windows.Forms.ListView
    Friend WithEvents LblAnwName3 As System.Windows.Forms.Label
    Friend WithEvents LblAnwName4 As System.Windows.Forms.Label
    Friend WithEvents TxtAnwName3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnwName4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAnwAbbruch As System.Windows.Forms.Button
    ''' <summary>
    ''' These unqualified control types resolve only through a project-level import, because this
    ''' file imports just OleDb and IO.
    ''' </summary>
    Friend WithEvents MnuAnsicht As ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents MnuAusVermo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As ToolStripMenuItem

#Region "Form-Variablen-Deklarationen"
    ''' <summary>
    ''' Stays Nothing until code assigns an item, so reads must check for that first.
    ''' </summary>
    Private LVItemAnwNr As ListViewItem

    Private HFileInfo As FileInfo


    ''' <summary>
    ''' Under Option Strict an Integer value needs an explicit CShort, which throws
    ''' OverflowException above 32767.
    ''' </summary>
    Private Haus6StartAnwNr As Short        'GS.Haus6StartAnwNr
    '2012-06-22
    Private HListViewAnwNr As Short

    Private HMarkierteSpalte As Integer

    ''' <summary>
    ''' Starts as Nothing, not an empty string, until first assigned.
    ''' </summary>
    Private HAnwErfAend As String
#End Region

End Class
