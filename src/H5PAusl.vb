' Declares a Windows Form's menu entries and separators, plus per-instance fields: ListViewItem
' references, Decimal values and two matching sets of three Short values, one set per list view,
' with no logic of their own.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PAusl
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these items, and assigning a new item
    ''' to a field moves those handlers to it.
    ''' </summary>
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

    '---Listview-Variablen---
    Private LVItemObjNr As ListViewItem
    ''' <summary>
    ''' These ListViewItem fields start as Nothing, so using a member of one before it is assigned
    ''' throws a NullReferenceException.
    ''' </summary>
    Private LVItemEhtNr As ListViewItem
    Private LVItemAnzeige As ListViewItem

    '---Array zu Buchungen---

    '--- Vorhersuchen Wohnungsanteile---
    Dim HSuWohBetr As Decimal
    ''' <summary>
    ''' Decimal keeps these values as exact base-10 numbers, and each starts at zero.
    ''' </summary>
    Dim HSuWohLohnanteile As Decimal
    Dim HSuWohVSt As Decimal

    '---- Listview-Variablen---
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short

    ''' <summary>
    ''' Short limits each of these values to -32768 through 32767.
    ''' </summary>
    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short

End Class
