Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtObj1Tab3Zus5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3Zus6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3Zus7 As System.Windows.Forms.TextBox
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TabControl As System.Windows.Forms.TabControl
End Class
