Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtEht1Tab1ELNK As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1EVNK As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MahnGeb As System.Windows.Forms.TextBox
    Public WithEvents LblEht1Tab1MUmlAusf As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MLNK As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete5Bis As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete4Bis As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete3Bis As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete2Bis As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete1Bis As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete5Von As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete4Von As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete3Von As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete2Von As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MMiete1Von As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MSMiete As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MGMiete As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MKMiete As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MStMiete As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MVNK As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MGewerbeMwStJN As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MVKGSMiete As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1EGewerbeVStJN As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1ELRueck1 As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1ELNK As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1EVNK As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MahnGeb As System.Windows.Forms.Label
    Public WithEvents LblEht1Tab1MahnJN As System.Windows.Forms.Label
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TxtEht1Tab2GA5 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2GA4 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2GA3 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2GA2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2GA1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z5End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z4End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z3End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z2End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z1End As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z5Anf As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab2Z4Anf As System.Windows.Forms.TextBox
End Class
