Partial Class H5PManA
    Inherits System.Windows.Forms.Form

    Friend WithEvents SeiteEinrichten As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As ToolStripSeparator
    Friend WithEvents Druckerschrift As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As ToolStripSeparator
    Friend WithEvents Druckvorschau As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As ToolStripSeparator
    Friend WithEvents Drucken As ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents LblManABisHilfe As Label
    Friend WithEvents LblManASuHilfe As Label
    Friend WithEvents LblManABereitsHilfe As Label
    Friend WithEvents LblManASpHilfe As Label
    Friend WithEvents ButtonManAAnzNeu As Button
    Friend WithEvents ToolStripSeparator40 As ToolStripSeparator
    Friend WithEvents MnuBuchSollKaut As ToolStripMenuItem
    Friend WithEvents ListViewObjNr As ListView
    Friend WithEvents ListViewVKtoNr As ListView
    Friend WithEvents ListViewEhtNr As ListView
    Friend WithEvents LblManAUeb2 As Label
    Friend WithEvents MnuAbr As ToolStripMenuItem
    Friend WithEvents MnuAbrManA As ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As ToolStripSeparator
    Friend WithEvents MnuAnzStObj As ToolStripMenuItem
    Friend WithEvents MnuAusEinzE As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As ToolStripSeparator
    Friend WithEvents MnuAbrWPla As ToolStripMenuItem
    Friend WithEvents LblManAVonHilfe As Label
    Friend WithEvents LblManAAlphaCode As Label
    Friend WithEvents LblManAAlphaCodeAnzeige As Label
    Friend WithEvents MnuAnsicht As ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As ToolStripMenuItem
    Friend WithEvents MnuAnzObjAu As ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents MnuAusVermo As ToolStripMenuItem
End Class
