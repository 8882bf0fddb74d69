Partial Class H5PAbr1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    Public WithEvents ButtonAbr1Vor As Button
    Public WithEvents LblAbr1Oben1 As Label
    Public WithEvents LblAbr1Bis As Label
    Public WithEvents LblAbr1Von As Label
    Public WithEvents MnuAbr1Ende As ToolStripMenuItem
    Public WithEvents MenuStrip2 As MenuStrip

End Class
