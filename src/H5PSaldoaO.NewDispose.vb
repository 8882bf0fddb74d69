' Form whose constructor builds its controls and whose Dispose frees the designer's component
' container before the base form disposes.
Partial Class H5PSaldoaO
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private TWohZalSatzNr(500, 1002) As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            ' The container can be Nothing when no components were created.
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
