Partial Class H5PKonto
    Inherits System.Windows.Forms.Form

    Friend WithEvents DTPKontoAlleVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPKontoNurMonat As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPKontoNurVortraegeBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPKontoNurVortraegeVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPKontoAlleBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSolla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchSollm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusJour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusAusl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusMWSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator

End Class
