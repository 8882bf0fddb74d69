' Designer-generated half of a Windows Forms window that declares its labels, group box, menu
' items and separators as fields. It also keeps a few working values at class level, so every
' method of the form shares them between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the partial class attach to these controls' events, and
    ''' Friend makes the controls reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents LblSaldogONurVortraegeBis As System.Windows.Forms.Label
    Friend WithEvents LblSaldogOAlleBis As System.Windows.Forms.Label
    Friend WithEvents GroupSaldogOAVM As System.Windows.Forms.GroupBox
    Friend WithEvents LblSaldogOUeb1 As System.Windows.Forms.Label
    Friend WithEvents MnuSaldogODruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSaldogOEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes these private instance fields; each Decimal starts at 0 and keeps
    ''' its value across method calls.
    ''' </summary>
    Dim HEhtSaldo1 As Decimal
    Dim HEhtSaldo2 As Decimal
    Dim HEhtSuSaldo1 As Decimal
    Dim HEhtSuSaldo2 As Decimal
    Dim HEhtERueck1234 As Decimal
    ''' <summary>
    ''' These ListViewItem references start as Nothing, so using their members before one is
    ''' assigned throws a NullReferenceException.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    ''' <summary>
    ''' Short fields begin at 0 and hold at most 32767.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
End Class
