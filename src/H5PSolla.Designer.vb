Partial Class H5PSolla
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Sie kann mit dem Windows Form-Designer modifiziert werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Private components As System.ComponentModel.IContainer

    Private HListViewBuTexteHoeheVoll As Short = HH300
    Private HListViewBuTexteHoeheKlein As Short = HH27

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents ButtonSollaStart As System.Windows.Forms.Button
    Public WithEvents TxtSollaText3 As System.Windows.Forms.TextBox
    Public WithEvents TxtSollaText2 As System.Windows.Forms.TextBox
    Public WithEvents TxtSollaText1 As System.Windows.Forms.TextBox
    Public WithEvents LblSollaUeb1 As System.Windows.Forms.Label
    Public WithEvents LblSollaText3 As System.Windows.Forms.Label
    Public WithEvents LblSollaAbMoHilfe As System.Windows.Forms.Label
    Public WithEvents LblSollaDatumHilfe As System.Windows.Forms.Label
    Public WithEvents LblSollaText2 As System.Windows.Forms.Label
    Public WithEvents LblSollaText1 As System.Windows.Forms.Label
    Public WithEvents LblSollaAbMo As System.Windows.Forms.Label
    Public WithEvents LblSollaDatum As System.Windows.Forms.Label
    Public WithEvents MnuSollaEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
#End Region
End Class
