Partial Class H5PAusl
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblAuslAlleHausHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAuslEinMieterHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupAuslDatumAbMo As System.Windows.Forms.GroupBox
    Friend WithEvents RadioAuslDatum As System.Windows.Forms.RadioButton
    Friend WithEvents LblAuslDatumBis As System.Windows.Forms.Label
    Friend WithEvents DTPAuslDatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPAuslDatumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonAuslDatumAnzNeu As System.Windows.Forms.Button
    Friend WithEvents LblAuslDatumBisHilfe As System.Windows.Forms.Label
    Friend WithEvents RadioAuslAbMo As System.Windows.Forms.RadioButton
    Friend WithEvents DTPAuslAbMoVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblAuslAbMoBis As System.Windows.Forms.Label
    Friend WithEvents DTPAuslAbMoBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonAuslAbMoAnzNeu As System.Windows.Forms.Button
    Friend WithEvents LblAuslAbMoBisHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
End Class
