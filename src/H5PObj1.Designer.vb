Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents ButtonObj1Sp As System.Windows.Forms.Button
    Public WithEvents LblObj1Tab0ObjNr As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Str As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0PLZ As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Eigen1 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0Eigen2 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0EigenLand As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0lNKAbr As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0lNKAbrHilfe As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0EigenStr As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab0UStIdNr As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab0ObjNr As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Str As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0PLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Ort As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Eigen1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0Eigen2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenLand As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenPLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenOrt As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0EigenStr As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0UStIdNr As System.Windows.Forms.TextBox
    Public WithEvents TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents LblObj1Tab1Ueb3KtoAnf As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1Ueb3KtoInh As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1BkAnfDat1 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1Ueb3BevBk As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1Ueb3BkBez As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1Ueb3BkIBAN As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1BkAnfDat2 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1BkAnfDat3 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1BkAnfDat4 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1BkAnfDat5 As System.Windows.Forms.Label
    Public WithEvents LblObj1Tab1BkAnfDat6 As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab1BkBez1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkIBAN1 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab1BkAnf1 As System.Windows.Forms.TextBox
End Class
