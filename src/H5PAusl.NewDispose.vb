' Builds the constructor and disposal for a Windows Forms form, declaring its radio buttons, group
' box, label and menu items as event-bound fields alongside an integer table.
Option Strict Off
Option Explicit On
Partial Friend Class H5PAusl
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioAuslEineEht As System.Windows.Forms.RadioButton
    Public WithEvents RadioAuslAlleHaus As System.Windows.Forms.RadioButton
    Public WithEvents GroupAuslAlleEine As System.Windows.Forms.GroupBox
    Public WithEvents LblAuslUeb1 As System.Windows.Forms.Label
    Public WithEvents MnuAuslLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAuslDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAuslEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

    ''' <summary>
    ''' Bounds are inclusive, 0 to 500 by 0 to 1002, so each form instance allocates 501 × 1003
    ''' integers.
    ''' </summary>
    Dim TWohZalSatzNr(500, 1002) As Integer

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The components container is released only on an explicit dispose, when Disposing is
        ' True.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Form cleanup runs whatever Disposing is, after the components container has
        ' been handled.
        MyBase.Dispose(Disposing)
    End Sub
End Class
