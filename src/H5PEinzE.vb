' Declares the fields of a Windows Forms window: menu items and separators, a list view, a group
' box with two radio buttons, list view item variables and Short sizing values. The controls are
' declared WithEvents, so any handler naming one in a Handles clause is attached whenever a
' control is assigned to that field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEinzE
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field stays Nothing until an instance is assigned, so touching a member before
    ''' then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents GroupEinzEAlleEineEht As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' If both radio buttons share one container with AutoCheck on, checking one clears the other.
    ''' </summary>
    Friend WithEvents RadioEinzEAlleEht As System.Windows.Forms.RadioButton
    Friend WithEvents RadioEinzEEineEht As System.Windows.Forms.RadioButton
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    'global sortierte Satznummern für anzuzeigende Wohnungszahlungen
    '0: Zeile für 1 Wohnung; 1: Satznummer
    Dim LVItemObjNr As ListViewItem
    ''' <summary>
    ''' Dim at class level makes these fields Private, and each starts as Nothing.
    ''' </summary>
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem

    ''' <summary>
    ''' Short covers -32768 to 32767, so any height or count stored here must fit that range. Each
    ''' of these values starts at 0 until assigned.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short

End Class
