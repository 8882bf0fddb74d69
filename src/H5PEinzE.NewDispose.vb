' Constructs the form via InitializeComponent and, on disposal, frees its designer components
' before the base Form cleans up.
Partial Friend Class H5PEinzE
    Inherits Form

    'Arrayhasnummer, Wohneinheitszahl, Satznummer
    Dim TWohZalSatzNr(500, 1002) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Sits in Finally so base cleanup still runs when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
