' Builds the form through designer initialization and, on explicit disposal, releases the
' designer's component container before the base form's cleanup.
Partial Friend Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Dim TWohZalSatzNr(500, 1002) As Integer

    <DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component container is released only on an explicit Dispose call, not during
        ' finalization.
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
