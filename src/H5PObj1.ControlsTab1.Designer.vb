Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtObj1Tab1BkBez2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkIBAN2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkAnf2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkBez3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkIBAN3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkAnf3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkBez4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkIBAN4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkAnf4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkBez5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkIBAN5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkAnf5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkBez6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkIBAN6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkAnf6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkKtoInh1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkKtoInh6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkKtoInh5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkKtoInh4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkKtoInh3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkKtoInh2 As System.Windows.Forms.TextBox
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents LblObj1Tab2EhtAnz As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2QM As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2NFl As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2GarAnz As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2StpAnz As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ1 As System.Windows.Forms.Label
End Class
