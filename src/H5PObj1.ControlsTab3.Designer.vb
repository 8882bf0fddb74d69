Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtObj1Tab2GA1Kurz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA2Name As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA2Kurz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA3Name As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA3Kurz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA4Name As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA4Kurz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA5Name As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA5Kurz As System.Windows.Forms.TextBox
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents LblObj1Tab3KBezZus1 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3KBezZus2 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3KBezZus3 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3KBezZus4 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3KBezZus5 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3KBezZus6 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3KBezZus7 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3Ueb3Zus17Bez As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab3Ueb3Zus17ObjSu As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab3KBezZus1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3KBezZus2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3KBezZus3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3KBezZus4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3KBezZus5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3KBezZus6 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3KBezZus7 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3Zus1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3Zus2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3Zus3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab3Zus4 As System.Windows.Forms.TextBox
End Class
