Partial Class H5PVKto1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents ButtonVKto1Sp As System.Windows.Forms.Button
    Public WithEvents TxtVKto1MwStProz As System.Windows.Forms.TextBox
    Public WithEvents CboVKto1Ver As System.Windows.Forms.ComboBox
    Public WithEvents TxtVKto1Kurz As System.Windows.Forms.TextBox
    Public WithEvents TxtVKto1Nr As System.Windows.Forms.TextBox
    Public WithEvents LblVKto1Ueb1 As System.Windows.Forms.Label
    Public WithEvents MnuVKto1Erf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuVKto1Loe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuVKto1DruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuVKto1Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
