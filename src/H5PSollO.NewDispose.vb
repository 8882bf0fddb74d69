Partial Friend Class H5PSollO
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public WithEvents TxtSollOText3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls are declared WithEvents so that any handler with a Handles clause on them is
    ''' attached whenever the field is assigned.
    ''' </summary>
    Public WithEvents ButtonSollOStart As System.Windows.Forms.Button
    Public WithEvents TxtSollOTextM As System.Windows.Forms.TextBox
    Public WithEvents TxtSollOTextE As System.Windows.Forms.TextBox
    Public WithEvents LblSollOText3 As System.Windows.Forms.Label
    Public WithEvents LblSollOTextM As System.Windows.Forms.Label
    Public WithEvents LblSollOTextE As System.Windows.Forms.Label
    Public WithEvents LblSollOAbMoHilfe As System.Windows.Forms.Label
    Public WithEvents LblSollODatumHilfe As System.Windows.Forms.Label
    Public WithEvents LblSollOAbMo As System.Windows.Forms.Label
    Public WithEvents LblSollODatum As System.Windows.Forms.Label
    Public WithEvents LblSollOUeb1 As System.Windows.Forms.Label
    Public WithEvents MnuSollOEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    ''' <summary>
    ''' The list view gets a full height and a smaller one, which is H5PKonst.HH30 minus
    ''' H5PKonst.HH3; both are stored as Short.
    ''' </summary>
    Private HListViewBuTexteHoeheVoll As Short = H5PKonst.HH300
    Private HListViewBuTexteHoeheKlein As Short = H5PKonst.HH30 - H5PKonst.HH3

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form must be constructed before InitializeComponent builds the controls.
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization.
        If Disposing Then
            ' components stays Nothing when no component needing disposal was created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the form itself is released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
