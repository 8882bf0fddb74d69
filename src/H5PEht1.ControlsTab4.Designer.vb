Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtEht1Tab4Zus3 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab4Zus2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab4Zus1 As System.Windows.Forms.TextBox
    Public WithEvents LblEht1Tab4Ueb2ObjBez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus7 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus4 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus6 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus5 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus3 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4ObjSuZus1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus7 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus6 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus5 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus4 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus3 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Zus1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Ueb2ObjSu As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab4Ueb2Eht As System.Windows.Forms.Label
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents TabControl As System.Windows.Forms.TabControl
    Public WithEvents MnuEht1Erf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEht1Loe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEht1DruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEht1Anzeige As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEht1Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
