<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PAbr2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LblAbr2R4NameHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr2R3NameHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr2R2NameHilfe As System.Windows.Forms.Label
    Friend WithEvents LblAbr2R1NameHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Dim HText1Hilfe As String
End Class
