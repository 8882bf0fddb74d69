Partial Class H5PVorSt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents LblVorStUeb1 As System.Windows.Forms.Label
    Public WithEvents LblVorStBis As System.Windows.Forms.Label
    Public WithEvents LblVorStVon As System.Windows.Forms.Label
    Public WithEvents MnuVorStLoe As ToolStripMenuItem
    Public WithEvents MnuVorStDruStart As ToolStripMenuItem
    Public WithEvents MnuVorStEnde As ToolStripMenuItem
    Public WithEvents MenuStrip2 As MenuStrip
End Class
