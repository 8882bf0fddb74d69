Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblAlleBankenHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAlleSollHilfe As System.Windows.Forms.Label
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MnuBuLoeEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents LblBuLoeUeb1 As System.Windows.Forms.Label
    Friend WithEvents ButtonAlleSollAnzNeu As System.Windows.Forms.Button
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewBanken As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents RadioEineBank As System.Windows.Forms.RadioButton
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblListViewAnzeigeHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEineBankHilfe As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents MnuBuLoeDruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzJour As System.Windows.Forms.ToolStripMenuItem
End Class
