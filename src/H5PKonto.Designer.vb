Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents RadioKontoNurMonat As System.Windows.Forms.RadioButton

    Public WithEvents RadioKontoNurVortraegeVon As System.Windows.Forms.RadioButton
    Public WithEvents RadioKontoAlleVon As System.Windows.Forms.RadioButton
    Public WithEvents LblKontoNurVortraegeBis As System.Windows.Forms.Label
    Public WithEvents LblKontoAlleBis As System.Windows.Forms.Label
    Public WithEvents GroupKontoAVM As System.Windows.Forms.GroupBox
    Public WithEvents LblKontoUeb1 As System.Windows.Forms.Label
    Public WithEvents MnuKontoLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents DruckenA As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuKontoDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuKontoEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    Dim TWohZalSatzNr(500, 1002) As Integer

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
