' Declares the designer-managed controls of a Windows form: four labels and one menu item. Each is
' declared WithEvents, so Handles clauses elsewhere in the partial class can bind to their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PWPla4
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblWPla4R4NameHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla4R3NameHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla4R2NameHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla4R1NameHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem

End Class
