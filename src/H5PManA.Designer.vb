Imports System.ComponentModel
Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents ButtonManASp As System.Windows.Forms.Button
    Public WithEvents TxtManAEhtVStBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtManAEhtAnteil As System.Windows.Forms.TextBox
    Public WithEvents LblManAUeb1 As System.Windows.Forms.Label
    Public WithEvents LblManAVStBetr As System.Windows.Forms.Label
    Public WithEvents LblManAAnteil As System.Windows.Forms.Label
    Public WithEvents LblManABereits As System.Windows.Forms.Label
    Public WithEvents LblManARest As System.Windows.Forms.Label
    Public WithEvents LblManABis As System.Windows.Forms.Label
    Public WithEvents LblManAVon As System.Windows.Forms.Label
    Public WithEvents LblManASu As System.Windows.Forms.Label
    Public WithEvents MnuManADruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuManAEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
