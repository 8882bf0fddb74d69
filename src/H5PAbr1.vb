' Holds the declarations of a Windows Forms window: its menu items, labels, radio buttons, group
' box, button and ListView are WithEvents fields, so methods of the class can bind to their events
' with Handles clauses. Beside them it keeps private state: one ListViewItem and three Short
' values.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAbr1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators only draw a dividing line between menu items and carry no command of their own.
    ''' </summary>
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblAbr1BisHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr1VonHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time, which matters for the LVItemObjNr
    ''' field declared below.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    ''' <summary>
    ''' If RadioAbr1P and RadioAbr1E share one container and keep the default AutoCheck, Windows
    ''' Forms clears one whenever the other is checked.
    ''' </summary>
    Friend WithEvents GroupAbr1PE As System.Windows.Forms.GroupBox
    Friend WithEvents LblAbr1E6 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1E5 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1E4 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1E3 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1E2 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1E1 As System.Windows.Forms.Label
    Friend WithEvents RadioAbr1E As System.Windows.Forms.RadioButton
    Friend WithEvents LblAbr1P3 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1P2 As System.Windows.Forms.Label
    Friend WithEvents LblAbr1P1 As System.Windows.Forms.Label
    Friend WithEvents RadioAbr1P As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAbr1SichStart As System.Windows.Forms.Button
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Adding this item to a second ListView while it is still in one throws an ArgumentException,
    ''' so it must be removed first.
    ''' </summary>
    Private LVItemObjNr As ListViewItem
    ''' <summary>
    ''' Short holds only -32768 to 32767, so Integer values such as a control's Height must be
    ''' narrowed to fit. Under Option Strict On that needs CShort, which throws an OverflowException
    ''' outside the range.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    ''' <summary>
    ''' Also a Short, so any count stored here is capped at 32767.
    ''' </summary>
    Private HListViewObjNrMaxAnz As Short
End Class
