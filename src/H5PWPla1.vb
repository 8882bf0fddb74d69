' Declares, as one part of a partial Windows Forms form class, the controls the form holds: menu
' items and separators, labels, two date pickers and a list view. Each control field is Friend
' WithEvents, so other code in the same assembly can reach it and methods can attach to its events
' through Handles clauses. Assigning a new control to such a field moves those handlers to the new
' instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PWPla1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between menu items, yet it is declared WithEvents
    ''' like the other items.
    ''' </summary>
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblWPla1VonHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla1BisHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents LblWPla1AltVon As System.Windows.Forms.Label
    Friend WithEvents DTPWPla1AltVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblWPla1AltVonHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla1AltBis As System.Windows.Forms.Label
    Friend WithEvents DTPWPla1AltBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblWPla1AltBisHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the fields above, this one is Private and not WithEvents, so no Handles clause can
    ''' bind to it and only code inside this class can set it; it stays Nothing until assigned.
    ''' </summary>
    Private LVItemObjNr As ListViewItem

End Class
