Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblEht1Tab3UebPers3Schl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Bis As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Von As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Anz As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers2Schl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1SchlHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1BisHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab4Ueb2ObjSuHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab4Ueb2EhtHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab4Ueb2ObjBezHilfe As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblEht1SpEnde As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtEht1Tab1ELRueck4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEht1Tab1ELRueck3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEht1Tab1ELRueck2 As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1ELRueck4 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1ELRueck3 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1ELRueck2 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebAbrSchl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebBezAnteileHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebBezAnteile As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebAbrSchlHilfe As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1EVRueck1 As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1EVRueck1 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EVRueck1Hilfe As System.Windows.Forms.Label
    Friend WithEvents TxtEht1Tab1EVRueck4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEht1Tab1EVRueck3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtEht1Tab1EVRueck2 As System.Windows.Forms.TextBox
    Friend WithEvents LblEht1Tab1EVRueck3 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EVRueck2 As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EVRueck4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
End Class
