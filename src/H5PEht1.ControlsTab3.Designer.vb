Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents LblEht1Tab2UebZ15Verbrauch As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Z5Bez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Z4Bez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Z3Bez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Z2Bez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Z1Bez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2UebZ15End As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2UebZ15Anf As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2UebZ15Nr As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2UebZ15Bez As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Proz2 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2Proz1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2StpAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2GarAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2NFl As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2QM As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab2EhtAnz As System.Windows.Forms.Label
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TxtEht1Tab3Pers3cAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers3bAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers3aAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers2cAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers2bAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers2aAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers1cAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers1bAnz As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab3Pers1aAnz As System.Windows.Forms.TextBox
    Public WithEvents LblEht1Tab3Pers3cAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers3bAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers3aAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers2cAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers2bAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers2aAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers1cAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers1bAnz As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab3Pers1aAnz As System.Windows.Forms.Label
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TxtEht1Tab4Zus7 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab4Zus6 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab4Zus5 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab4Zus4 As System.Windows.Forms.TextBox
End Class
