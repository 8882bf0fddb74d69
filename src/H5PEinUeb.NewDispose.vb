' Partial form with menu and label controls, a decimal table, a designer constructor, and a
' Dispose override that releases the components container before the base form.
Partial Class H5PEinUeb
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public WithEvents LblDatumBis As System.Windows.Forms.Label
    Public WithEvents LblUeb1 As System.Windows.Forms.Label
    Public WithEvents MnuDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    ''' <summary>
    ''' Array bounds are inclusive, so the table is 100 rows by 19 columns.
    ''' </summary>
    Private TAus(99, 18) As Decimal

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whether Disposing is true or false, so the base form always frees its own
        ' resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class
