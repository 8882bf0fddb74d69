Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents CboEht1Tab0EhtArt As System.Windows.Forms.ComboBox
    Public WithEvents TxtEht1Tab0EhtNr2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab0EhtNr1 As System.Windows.Forms.TextBox
    Public WithEvents TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents TxtEht1Tab1MUmlAusf As TextBox
    Public WithEvents TxtEht1Tab1MLNK As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MSMiete5 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MSMiete4 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MSMiete3 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MSMiete2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MSMiete1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MGMiete5 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MGMiete4 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MGMiete3 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MGMiete2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MGMiete1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MKMiete5 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MKMiete4 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MKMiete3 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MKMiete2 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MKMiete1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MVNK As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1MVKGSMiete As System.Windows.Forms.TextBox
    Public WithEvents TxtEht1Tab1ELRueck1 As System.Windows.Forms.TextBox
End Class
