Partial Class H5PWordgO
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioWordgOAkt As System.Windows.Forms.RadioButton
    Public WithEvents RadioWordgOAlle As System.Windows.Forms.RadioButton
    Public WithEvents GroupWordgO As System.Windows.Forms.GroupBox
    Public WithEvents LblWordgOUeb1 As System.Windows.Forms.Label
    Public WithEvents LblWordgOAnzahl As System.Windows.Forms.Label
    Public WithEvents MnuWordgOEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
