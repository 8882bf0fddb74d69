Partial Class H5PAnw
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents RadioAnwNk As System.Windows.Forms.RadioButton
    Public WithEvents RadioAnwBk As System.Windows.Forms.RadioButton
    Public WithEvents GroupAnwBkNk As System.Windows.Forms.GroupBox
    Public WithEvents ButtonAnwSp As System.Windows.Forms.Button
    Public WithEvents TxtAnwName1 As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwNr As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwOrt As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwTel As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwStr As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwPLZ As System.Windows.Forms.TextBox
    Public WithEvents TxtAnwName2 As System.Windows.Forms.TextBox
    Public WithEvents LblAnwUeb2 As System.Windows.Forms.Label
    Public WithEvents LblAnwUeb1 As System.Windows.Forms.Label
    Public WithEvents LblAnwStr As System.Windows.Forms.Label
    Public WithEvents LblAnwNr As System.Windows.Forms.Label
    Public WithEvents LblAnwTel As System.Windows.Forms.Label
    Public WithEvents LblAnwPLZOrt As System.Windows.Forms.Label
    Public WithEvents LblAnwName2 As System.Windows.Forms.Label
    Public WithEvents LblAnwName1 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
