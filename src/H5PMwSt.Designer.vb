Partial Class H5PMwSt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents LblMwStUeb1 As System.Windows.Forms.Label
    Public WithEvents LblMwStBis As System.Windows.Forms.Label
    Public WithEvents LblMwStVon As System.Windows.Forms.Label
    Public WithEvents MnuMwStLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuMwStDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuMwStEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
