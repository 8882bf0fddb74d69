Partial Class H5PEinUeb
    Inherits System.Windows.Forms.Form


    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenStartHauseigentuemer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckvorschauHauseigentuemer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenHauseigentuemer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenStartWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblDatumBisHilfe As System.Windows.Forms.Label
    Friend WithEvents ButtonAnzNeu As System.Windows.Forms.Button
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewBanken As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents ListViewUSt As System.Windows.Forms.ListView
    Friend WithEvents LblListViewUStHilfe As System.Windows.Forms.Label
    Friend WithEvents LblListViewAnzeigeHilfe As System.Windows.Forms.Label
    Friend WithEvents DruckvorschauWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblDatumVon As System.Windows.Forms.Label
    Friend WithEvents MnuAnzJour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator


End Class
