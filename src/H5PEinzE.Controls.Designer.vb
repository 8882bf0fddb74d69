Partial Class H5PEinzE
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents RadioEinzEAbrj As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAnzNeuAbMo As System.Windows.Forms.Button
    Friend WithEvents ButtonAnzNeuDatum As System.Windows.Forms.Button
    Friend WithEvents LblEinzEAbMoBisHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEinzEDatumBisHilfe As System.Windows.Forms.Label
    Friend WithEvents DTPEinzEAbMoBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPEinzEAbMoVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPEinzEDatumBis As System.Windows.Forms.DateTimePicker
    Public WithEvents LblEinzEUeb1 As System.Windows.Forms.Label
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuEinzELoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEinzEDruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEinzEEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DTPEinzEDatumVon As System.Windows.Forms.DateTimePicker
    Public WithEvents RadioEinzEAbMo As System.Windows.Forms.RadioButton
    Public WithEvents RadioEinzEDatum As System.Windows.Forms.RadioButton
    Public WithEvents RadioEinzEVorj As System.Windows.Forms.RadioButton
    Public WithEvents LblEinzEAbMoBis As System.Windows.Forms.Label
    Public WithEvents LblEinzEDatumBis As System.Windows.Forms.Label
    Friend WithEvents LblEinzEAbrjVorjHilfe As System.Windows.Forms.Label
    Friend WithEvents RadioEinzEAbrjVorj As System.Windows.Forms.RadioButton
    Friend WithEvents LblEinzEAbrjHilfe As System.Windows.Forms.Label
    Public WithEvents GroupEinzEAbrjVorjAlle As System.Windows.Forms.GroupBox
    Friend WithEvents LblEinzEVorjHilfe As System.Windows.Forms.Label
    Public WithEvents GroupEinzEDatumAbMo As System.Windows.Forms.GroupBox
    Friend WithEvents MnuBuchSolla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
End Class
