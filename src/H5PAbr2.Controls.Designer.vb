Partial Class H5PAbr2
    Inherits System.Windows.Forms.Form

    Public WithEvents LblAbr2R2Auft As System.Windows.Forms.Label
    Public WithEvents LblAbr2R2Betr As System.Windows.Forms.Label
    Public WithEvents GroupAbr2R2 As System.Windows.Forms.GroupBox
    Public WithEvents RadioAbr2R1StpAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1GarAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1EhtAnz As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr2R1Betr As System.Windows.Forms.TextBox
    Public WithEvents RadioAbr2R1Zus7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1Zus6 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1Zus5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1Zus4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1Zus3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1Zus2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1Zus1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1GA5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1GA4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1GA3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1GA2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1GA1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R1QM As System.Windows.Forms.RadioButton
    Public WithEvents LblAbr2R1Name As System.Windows.Forms.Label
    Public WithEvents LblAbr2R1Auft As System.Windows.Forms.Label
    Public WithEvents LblAbr2R1Betr As System.Windows.Forms.Label
    Public WithEvents GroupAbr2R1 As System.Windows.Forms.GroupBox
    Public WithEvents LblAbr2Oben2 As System.Windows.Forms.Label
    Public WithEvents LblAbr2Oben1 As System.Windows.Forms.Label
    Public WithEvents MnuAbr2Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
