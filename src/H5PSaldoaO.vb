' Declares the controls and working fields of a Windows Forms window. The controls are a panel, a
' group box, labels, three buttons, two list views and a set of ToolStrip menu items with
' separators. All of them are declared WithEvents, so handlers elsewhere in the partial class can
' attach to them through Handles clauses. The Partial and DesignerGenerated markings let these
' declarations merge at compile time with the rest of the class. Option Explicit On makes every
' variable need a declaration before use.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PSaldoaO
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields are what Handles clauses bind to, so renaming or removing one breaks any
    ''' handler that names it.
    ''' </summary>
    Friend WithEvents PanelSaldoaOAM As System.Windows.Forms.Panel
    Friend WithEvents GroupSaldoaOAVM As System.Windows.Forms.GroupBox
    Friend WithEvents LblSaldoaOUeb1 As System.Windows.Forms.Label
    Friend WithEvents MnuSaldoaODruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSaldoaOEnde As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The separators only divide menu groups visually and raise no events of interest.
    ''' </summary>
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblSaldoaONurVortraegeBisHilfe As System.Windows.Forms.Label
    Friend WithEvents LblSaldoaOAlleHilfe As System.Windows.Forms.Label
    Friend WithEvents LblSaldoaONurMonatHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Two ListView controls are declared, and each is paired with one of the ListViewItem fields
    ''' below.
    ''' </summary>
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    ''' <summary>
    ''' These three buttons sit beside the three help labels declared above.
    ''' </summary>
    Friend WithEvents ButtonSaldoaONurMonatAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonSaldoaONurVortraegeAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonSaldoaOAlleAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents LblListViewAnzeigeHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The type here is unqualified, so it resolves only through a project-level import of
    ''' System.Windows.Forms, because this file has no Imports statement.
    ''' </summary>
    Friend WithEvents MnuBuchAltDatLoe As ToolStripMenuItem

    ''' <summary>
    ''' In a VB declaration list, the trailing As Decimal applies to every name, so all three are
    ''' Decimal and start at 0 as class fields. Decimal keeps money-style sums free of binary
    ''' rounding.
    ''' </summary>
    Private HEhtSaldo1, HEhtSaldo2, HEhtSaldo3 As Decimal
    Private HEhtSuSaldo1, HEhtSuSaldo2, HEhtSuSaldo3 As Decimal
    ''' <summary>
    ''' Four Decimal fields share one declaration, and all of them start at 0.
    ''' </summary>
    Private HEhtSuaOSaldo1, HEhtSuaOSaldo2, HEhtSuaOSaldo3, HEhtERueck1234 As Decimal
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, until something assigns them.
    ''' </summary>
    Private HSortAbObjNr As String
    Private HSortAufObjNr As String
    Private HSortAufObjNrEhtNr1 As String

    ''' <summary>
    ''' Both ListViewItem fields are Nothing until assigned. A ListViewItem can belong to only one
    ''' ListView at a time, so adding an item that another list already holds raises an exception.
    ''' </summary>
    Private LVItemEhtNr As ListViewItem
    Private LVItemAnzeige As ListViewItem
End Class
