' Partial form class section declaring the form's controls as WithEvents fields, so Handles
' clauses can attach to them, along with two list-view height values. It also builds the controls
' in the constructor and releases the component container on disposal.
Partial Class H5PSollm
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public WithEvents ButtonSollmSp As Button
    Public WithEvents TxtSollmText3 As TextBox
    Public WithEvents TxtSollmMGSMiete As TextBox
    Public WithEvents TxtSollmMNK As TextBox
    Public WithEvents TxtSollmMKMiete As TextBox
    Public WithEvents TxtSollmENK As TextBox
    Public WithEvents TxtSollmText2 As TextBox
    Public WithEvents TxtSollmText1 As TextBox
    Public WithEvents LblSollmUeb1 As Label
    Public WithEvents LblSollmMGSMiete As Label
    Public WithEvents LblSollmAbMoHilfe As Label
    Public WithEvents LblSollmDatumHilfe As Label
    Public WithEvents LblSollmSummeBetr As Label
    Public WithEvents LblSollmSummeText As Label
    Public WithEvents LblSollmMNK As Label
    Public WithEvents LblSollmMKMiete As Label
    Public WithEvents LblSollmENK As Label
    Public WithEvents LblSollmText1 As Label
    Public WithEvents LblSollmAbMo As Label
    Public WithEvents LblSollmDatum As Label
    Public WithEvents MnuSollmEnde As ToolStripMenuItem
    Public WithEvents MenuStrip2 As MenuStrip

    'variablenDefinitionsteil

    Private HListViewBuTexteHoeheVoll As Short = H5PKonst.HH300
    ''' <summary>
    ''' The reduced height is derived from two constants, so changing either one shifts it.
    ''' </summary>
    Private HListViewBuTexteHoeheKlein As Short = H5PKonst.HH30 - H5PKonst.HH3

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since the fields stay Nothing
    ''' until it creates them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not from the finalizer
        ' path.
        If Disposing Then
            ' The container is Nothing when the form has no non-visual components.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever Disposing is, so the form's own resources are always
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

End Class 'H5PSollm
