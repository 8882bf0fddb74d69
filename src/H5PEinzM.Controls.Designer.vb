Partial Class H5PEinzM
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollO As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents LblEinzMUeb1 As System.Windows.Forms.Label
    Friend WithEvents MnuEinzMLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEinzMDruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents RadioEinzMAbMo As System.Windows.Forms.RadioButton
    Public WithEvents RadioEinzMDatum As System.Windows.Forms.RadioButton
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEinzMEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents LblEinzMAbMoBis As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents LblEinzMDatumBis As System.Windows.Forms.Label
    Friend WithEvents LblEinzMAbrjHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEinzMVorjHilfe As System.Windows.Forms.Label
    Public WithEvents RadioEinzMAbrj As System.Windows.Forms.RadioButton
    Public WithEvents GroupEinzMAbrjVorjAlle As System.Windows.Forms.GroupBox
    Public WithEvents RadioEinzMVorj As System.Windows.Forms.RadioButton
    Public WithEvents GroupEinzMDatumAbMo As System.Windows.Forms.GroupBox
    Friend WithEvents MnuBuchSolla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
End Class
