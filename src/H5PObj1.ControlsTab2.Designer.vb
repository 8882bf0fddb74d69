Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents LblObj1Tab2KBezZ2 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ3 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ4 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ5 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ123 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ234 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2KBezZ345 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb3 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb3GA15Bez As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb3GA15Kurzbez As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb3GA15ObjSu As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb2AbrSchl As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb2Zaehler As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab2Ueb2ObjSu As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab2EhtAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2QM As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2NFl As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GarAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2StpAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ5 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ123 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ234 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2KBezZ345 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab2GA1Name As System.Windows.Forms.TextBox
End Class
