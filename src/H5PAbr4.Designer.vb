Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    Public WithEvents MnuAbr4ZusPersTage As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ1 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ2 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ3 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ4 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ5 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ123 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ234 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZ345 As ToolStripMenuItem
    Public WithEvents MnuAbr4ZusZaehl15 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusAnz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
