' Declares a Windows Forms dialog's menu items, separators, labels, list views, radio buttons,
' buttons and printing components as WithEvents fields, followed by Short, String and ListViewItem
' fields that keep values between calls on the same form instance. Because the class is Partial,
' these declarations merge with every other Partial H5PVKto1 block into one Form type. Every field
' starts at its default: Nothing for controls, strings and items, and zero for Short values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PVKto1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblVKto1AusgabenTragenHilfe As System.Windows.Forms.Label
    Friend WithEvents LblVKto1MwStProzHilfe As System.Windows.Forms.Label
    Friend WithEvents PanVKto1EM As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons placed in the same container with AutoCheck on are mutually exclusive, so
    ''' checking one clears the other.
    ''' </summary>
    Friend WithEvents RadioVKto1M As System.Windows.Forms.RadioButton
    Friend WithEvents RadioVKto1E As System.Windows.Forms.RadioButton
    Friend WithEvents LblVKto1SpEnde As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents LblVKto1BemHilfe As System.Windows.Forms.Label
    Friend WithEvents TxtVKto1Bem As System.Windows.Forms.TextBox
    Friend WithEvents LblVKto1NrHilfe As System.Windows.Forms.Label
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The page setup, preview and print dialogs work on a PrintDocument once it is set as their
    ''' Document, and the printed content comes from that document's PrintPage event.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ButtonVKto1Abbruch As System.Windows.Forms.Button
    Friend WithEvents GroupBoxKeinKonto As System.Windows.Forms.GroupBox
    Friend WithEvents LblCboVKto1VerHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonKeinKontoAbbruch As System.Windows.Forms.Button
    Friend WithEvents ButtonKeinKontoMuster As System.Windows.Forms.Button
    Friend WithEvents ButtonKeinKontoErfassen As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Short holds -32768 to 32767, and arithmetic that goes past this range throws
    ''' OverflowException under Visual Basic's default overflow checking.
    ''' </summary>
    Private HVKto1BuAnz As Short
    Private LVItemVKtoNr As ListViewItem
    ''' <summary>
    ''' Unlike the neighbouring state fields this one is Public, so code outside the class can read
    ''' or replace the item; it stays Nothing until assigned.
    ''' </summary>
    Public LVItemObjNr As ListViewItem
    Private HVKto1EinVer As Short
    Private HVKto1VerArt As Short
    Private HVKto1AltVer As Short
    ''' <summary>
    ''' String fields start as Nothing rather than holding text.
    ''' </summary>
    Private HVKto1ErfAend As String
    Private HZwMwStHilfe As String
    ''' <summary>
    ''' These three Short fields are subject to the same range limit, so any size or count stored
    ''' here must fit within it.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
End Class
