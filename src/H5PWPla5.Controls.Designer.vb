Partial Class H5PWPla5
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioWPla5IhrAnsprechDruJ As System.Windows.Forms.RadioButton
    Public WithEvents LblWPla5IhrAnsprechDruJN As System.Windows.Forms.Label
    Public WithEvents GroupWPla5IhrAnsprechDruJN As System.Windows.Forms.GroupBox
    Public WithEvents RadioWPla5SpN As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla5SpJ As System.Windows.Forms.RadioButton
    Public WithEvents GroupWPla5SpJN As System.Windows.Forms.GroupBox
    Public WithEvents RadioWPla5ZTj As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla5ZTv As System.Windows.Forms.RadioButton
    Public WithEvents RadioWPla5ZTm As System.Windows.Forms.RadioButton
    Public WithEvents GroupWPla5ZT As System.Windows.Forms.GroupBox
    Public WithEvents CboWPla5Banken As System.Windows.Forms.ComboBox
    Public WithEvents TxtWPla5Z4 As System.Windows.Forms.TextBox
    Public WithEvents TxtWPla5Z3 As System.Windows.Forms.TextBox
    Public WithEvents TxtWPla5Z2 As System.Windows.Forms.TextBox
    Public WithEvents TxtWPla5Z1 As System.Windows.Forms.TextBox
    Public WithEvents LblWPla5Oben1 As System.Windows.Forms.Label
    Public WithEvents LblWPla5Banken As System.Windows.Forms.Label
    Public WithEvents MnuWPla5ZusKontrolleSu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla5ZusKontrolleWoh As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla5ZusListeNeueVor As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla5ZusAusUndEin As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla5ZusListePers As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla5ZusAnz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla5Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
