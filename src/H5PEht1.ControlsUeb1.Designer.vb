Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblEht1Tab0Ueb1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblEht1Tab1Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab4Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EVSummeBetr As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EVSummeText As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1ELSummeText As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1ELSummeBetr As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
End Class
