' Declares the menu items and separators of a Windows Forms form, plus Decimal, Short and
' ListViewItem fields that keep their values for as long as the form instance lives.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these menu items, and assigning a new item to the
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    '--- Definitionen aussageschwach
    Dim LVItemAnzeige As ListViewItem
    ''' <summary>
    ''' A class-level Dim is Private, and each field stays Nothing until an item is assigned.
    ''' </summary>
    Dim LVItemUSt As ListViewItem
    Dim LVItemBanken As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemObjNr As ListViewItem
    '--- Definitionen aussagestark
    Dim HSuBrustfr As Decimal
    Dim HSuBrustpf As Decimal
    Dim HSuMWStBetr As Decimal
    Dim HSuVst As Decimal
    Dim HSuVstBru As Decimal
    ''' <summary>
    ''' Short fields start at 0 and cannot exceed 32767; with VB's default overflow checking, a
    ''' larger value throws an OverflowException.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short
End Class
