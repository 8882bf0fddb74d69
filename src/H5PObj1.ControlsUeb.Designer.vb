Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtObj1Tab0RueckAnf2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0RueckAnf1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0RueckBez1 As System.Windows.Forms.TextBox
    Friend WithEvents LblObj1Tab0R1234Hilfe As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Ueb3R1234Anf As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Ueb3R1234Bez As System.Windows.Forms.Label
    Friend WithEvents TxtObj1Tab1BkBIC1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab1BkBIC6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab1BkBIC5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab1BkBIC4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab1BkBIC3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtObj1Tab1BkBIC2 As System.Windows.Forms.TextBox
    Friend WithEvents LblObj1Tab1Ueb3BkBIC As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2Ueb2KBezZ15 As System.Windows.Forms.Label
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblObj1Tab0Ueb1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblObj1Tab1Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1Ueb2 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2Ueb2 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab3Ueb2 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab3Ueb1 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab4Ueb2 As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab4Ueb1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
End Class
