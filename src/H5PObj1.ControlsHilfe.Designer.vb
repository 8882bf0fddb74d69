Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblObj1Tab0ObjNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0EigenOrt As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0EigenPLZ As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0Ort As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0EigenHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab0UStIdNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1Ueb3BevBkHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab3ZusAllgHilfe As System.Windows.Forms.Label
    Friend WithEvents LblOBj1Tab2StpAnzHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2GarAnzHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2NFlHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2QMHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2EhtAnzHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2Ueb2KBezZ15Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab2Ueb3GA15ObjSuHilfe As System.Windows.Forms.Label
    Friend WithEvents PanelObj1Tab0EM As System.Windows.Forms.Panel
    Friend WithEvents RadioObj1Tab0M As System.Windows.Forms.RadioButton
    Friend WithEvents RadioObj1Tab0E As System.Windows.Forms.RadioButton
    Friend WithEvents LblObj1Tab0EMHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObj1Tab1Ueb3KtoAnfHilfe As System.Windows.Forms.Label
End Class
