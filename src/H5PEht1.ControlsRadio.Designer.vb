Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"
    Friend WithEvents ListViewObjNr As ListView
    Friend WithEvents ButtonEht1Abbruch As Button
    Friend WithEvents LblEht1Tab1LastAbrJN As Label
    Friend WithEvents RadioEht1Tab1MahnN As RadioButton
    Friend WithEvents RadioEht1Tab1MahnJ As RadioButton
    Friend WithEvents RadioEht1Tab1EGewerbeVStN As RadioButton
    Friend WithEvents RadioEht1Tab1EGewerbeVStJ As RadioButton
    Friend WithEvents RadioEht1Tab1MGewerbeMwStN As RadioButton
    Friend WithEvents RadioEht1Tab1MGewerbeMwStJ As RadioButton
    Friend WithEvents RadioEht1Tab0LeerN As RadioButton
    Friend WithEvents RadioEht1Tab0LeerJ As RadioButton
    Friend WithEvents LblEht1Tab1LastAbrJNHilfe As Label
    Friend WithEvents RadioEht1Tab1LastAbrN As RadioButton
    Friend WithEvents RadioEht1Tab1LastAbrJ As RadioButton
    Friend WithEvents TxtEht1Tab1LastBkIBAN As TextBox
    Friend WithEvents LblEht1Tab1LastBkIBAN As Label
    Friend WithEvents TxtEht1Tab1LastBkBez As TextBox
    Friend WithEvents LblEht1Tab1LastBkBez As Label
    Friend WithEvents LblEht1Tab1LastBkBIC As Label
    Friend WithEvents TxtEht1Tab1LastBkBIC As TextBox
    Friend WithEvents TxtEht1Tab1LastBkInh As TextBox
    Friend WithEvents LblEht1Tab1LastBkInh As Label
    Friend WithEvents PanelEht1Tab0LeerJN As Panel
    Friend WithEvents PanelEht1Tab1LastAbrJN As Panel
    Friend WithEvents PanelEht1Tab1MahnJN As Panel
    Friend WithEvents PanelEht1Tab1MGewerbeMwStJN As Panel
    Friend WithEvents PanelEht1Tab1EGewerbeVStJN As Panel
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
#End Region
End Class
