' Partial form that declares event-bound radio buttons, labels and a group box plus a counter,
' builds its controls in the constructor, and on disposal releases the component container before
' handing off to the base form.
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Public WithEvents RadioAlleSoll As System.Windows.Forms.RadioButton
    Public WithEvents RadioAlleBanken As System.Windows.Forms.RadioButton
    Public WithEvents LblAlleSollBis As System.Windows.Forms.Label
    Public WithEvents GroupBuLoe1 As System.Windows.Forms.GroupBox
    Public WithEvents LblBuLoeAnzahl As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts at zero for each new instance of the form.
    ''' </summary>
    Private HZalGeloescht As Short = 0

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base form is constructed first so that InitializeComponent runs on an initialised
        ' form.
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component container is freed only when Disposing is true, and the base Dispose runs
        ' in either case.
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
