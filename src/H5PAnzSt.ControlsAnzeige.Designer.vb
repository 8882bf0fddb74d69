Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents GroupBoxEigentuemerGA15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioAnzStMieterBetr As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStMieterAkt As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStMieterStaMieten As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStAlleObj As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStLeerstand As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStAnwesenheitLang As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStAnwesenheitKurz As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStEigentuemerLang As System.Windows.Forms.RadioButton
    Friend WithEvents RadioAnzStEigentuemerKurz As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonAnzStEigentuemerAnzNeu As System.Windows.Forms.Button
    Friend WithEvents RadioAnzStBankkonten As System.Windows.Forms.RadioButton
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
End Class
