' Declares one part of a Windows Forms form class: menu items, separators and buttons held in
' WithEvents fields, plus private ListViewItem, String and Short fields.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to these fields; assigning a new control moves
    ''' those handlers to the new instance.
    ''' </summary>
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonAlleBankenLoe As System.Windows.Forms.Button
    Friend WithEvents ButtonEineBankLoe As System.Windows.Forms.Button
    Friend WithEvents ButtonAlleSollLoe As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these fields Private, the same as the explicitly Private fields
    ''' below.
    ''' </summary>
    Dim LVItemAnzeige As ListViewItem
    Dim LVItemBanken As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemObjNr As ListViewItem

    ''' <summary>
    ''' Both strings start as Nothing until some code assigns them.
    ''' </summary>
    Private HZwLVItemEhtNr12 As String
    Private HTextZahloderSoll As String

    ''' <summary>
    ''' Short fields hold values from -32768 to 32767 and start at 0 until assigned.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short

End Class
