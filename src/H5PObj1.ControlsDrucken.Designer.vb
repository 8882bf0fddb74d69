Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonObj1Tab1Journal6 As System.Windows.Forms.Button
    Friend WithEvents ButtonObj1Tab1Journal5 As System.Windows.Forms.Button
    Friend WithEvents ButtonObj1Tab1Journal4 As System.Windows.Forms.Button
    Friend WithEvents ButtonObj1Tab1Journal3 As System.Windows.Forms.Button
    Friend WithEvents ButtonObj1Tab1Journal2 As System.Windows.Forms.Button
    Friend WithEvents ButtonObj1Tab1Journal1 As System.Windows.Forms.Button
    Friend WithEvents LblObj1SpEnde As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents ButtonObj1Abbruch As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblObj1Tab0EigenHandy12 As System.Windows.Forms.Label
    Friend WithEvents TxtObj1Tab0EigenHandy1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab0EigenHandy2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab0EigenTele2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab0EigenTele1 As System.Windows.Forms.TextBox
    Friend WithEvents LblObj1Tab0EigenTele12 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents DTPObj1Tab4Termi03 As System.Windows.Forms.DateTimePicker
    Public WithEvents TxtObj1Tab4Bem03 As System.Windows.Forms.TextBox
    Friend WithEvents DTPObj1Tab4Termi02 As System.Windows.Forms.DateTimePicker
    Public WithEvents TxtObj1Tab4Bem02 As System.Windows.Forms.TextBox
    Friend WithEvents DTPObj1Tab4Termi01 As System.Windows.Forms.DateTimePicker
End Class
