Partial Class H5PWPla4
    Inherits System.Windows.Forms.Form

    Public WithEvents LblWPla4R2Auft As System.Windows.Forms.Label
    Public WithEvents LblWPla4R2Betr As System.Windows.Forms.Label
    Public WithEvents GroupWPla4R2 As System.Windows.Forms.GroupBox
    Public WithEvents RadioWPla4R1StpAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1GarAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1EhtAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1GA5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1GA4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1GA3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1GA2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1GA1 As System.Windows.Forms.RadioButton
    Public WithEvents TxtWPla4R1Betr As System.Windows.Forms.TextBox
    Public WithEvents RadioWPla4R1Zus7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1Zus6 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1Zus5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1Zus4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1Zus3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1Zus2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1Zus1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla4R1QM As System.Windows.Forms.RadioButton
    Public WithEvents LblWPla4R1Name As System.Windows.Forms.Label
    Public WithEvents LblWPla4R1Auft As System.Windows.Forms.Label
    Public WithEvents LblWPla4R1Betr As System.Windows.Forms.Label
    Public WithEvents GroupWPla4R1 As System.Windows.Forms.GroupBox
    Public WithEvents LblWPla4Oben2 As System.Windows.Forms.Label
    Public WithEvents LblWPla4Oben1 As System.Windows.Forms.Label
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla4Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
