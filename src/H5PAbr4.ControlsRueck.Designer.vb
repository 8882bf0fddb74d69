Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListViewRueck1 As System.Windows.Forms.ListView
    Friend WithEvents LblListViewRueck1 As System.Windows.Forms.Label
    Friend WithEvents ListViewNKAbr As System.Windows.Forms.ListView
    Friend WithEvents ListViewHausgeld As System.Windows.Forms.ListView
    Friend WithEvents LblListViewHausgeld As System.Windows.Forms.Label
    Friend WithEvents ListViewRueck2 As System.Windows.Forms.ListView
    Friend WithEvents LblListViewRueck2 As System.Windows.Forms.Label
    Friend WithEvents ListViewRueck3 As System.Windows.Forms.ListView
    Friend WithEvents LblListViewRueck3 As System.Windows.Forms.Label
    Friend WithEvents ListViewRueck4 As System.Windows.Forms.ListView
    Friend WithEvents LblListViewRueck4 As System.Windows.Forms.Label
    Friend WithEvents MnuAbr4ZusRueck1Allg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr4ZusRueck2Allg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr4ZusRueck3Allg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr4ZusRueck4Allg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocumentNKAbr As System.Drawing.Printing.PrintDocument
    Friend WithEvents LblListViewZus As System.Windows.Forms.Label
    Friend WithEvents LblAbr4Oben1 As System.Windows.Forms.Label
    Friend WithEvents GroupAbr4RechNrJN As System.Windows.Forms.GroupBox
    Friend WithEvents TxtAbr4RechNr As System.Windows.Forms.TextBox
    Friend WithEvents LblGroupAbr4RechNr As System.Windows.Forms.Label
    Friend WithEvents LblGroupAbr4RechNrJNHilfe As System.Windows.Forms.Label
    Friend WithEvents RadioAbr4RechNrN As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAbr4RechNrJ As System.Windows.Forms.RadioButton
    Friend WithEvents LblAbr4IhrAnsprechDruJN As System.Windows.Forms.Label
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewLohnAnt As System.Windows.Forms.ListView
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewLohnanteileDruck As System.Windows.Forms.ListView
End Class
