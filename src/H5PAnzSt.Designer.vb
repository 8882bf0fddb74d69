Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents RadioAnzStEigentuemerGA5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAnzStEigentuemerGA4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAnzStEigentuemerGA3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAnzStEigentuemerGA2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAnzStEigentuemerGA1 As System.Windows.Forms.RadioButton
    Public WithEvents TxtAnzStAnwesenheitOrtDatum As System.Windows.Forms.TextBox
    Public WithEvents LblAnzStUeb1 As System.Windows.Forms.Label
    Public WithEvents LblAnzStAnwesenheitOrtDatum As System.Windows.Forms.Label
    Public WithEvents LblAnzStUeb2 As System.Windows.Forms.Label
    Public WithEvents MnuAnzStDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
