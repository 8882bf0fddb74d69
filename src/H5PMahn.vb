' A Windows Forms dialog whose constructor builds its controls through InitializeComponent, and
' whose Dispose override releases the designer's component container before the base form cleans
' up. The controls are public WithEvents fields, so other code can read them and handler methods
' can attach through Handles clauses. The form also keeps a two-dimensional integer table.
Partial Class H5PMahn
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call; on the finalizer path managed
        ' objects such as the container must not be touched.
        If Disposing Then
            ' The container stays Nothing when no component needing one was added, so it is
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both paths, so the form always releases its window handle and
        ' child controls.
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents RadioMahnNurMonat As System.Windows.Forms.RadioButton
    Public WithEvents RadioMahnNurVortraegeVon As System.Windows.Forms.RadioButton
    Public WithEvents RadioMahnAlleVon As System.Windows.Forms.RadioButton
    Public WithEvents LblMahnNurVortraegeBis As System.Windows.Forms.Label
    Public WithEvents LblMahnAlleBis As System.Windows.Forms.Label
    Public WithEvents GroupMahnAVM As System.Windows.Forms.GroupBox
    Public WithEvents TxtMahnMahnUeb As System.Windows.Forms.TextBox
    Public WithEvents GroupMahnMahnUeb As System.Windows.Forms.GroupBox
    Public WithEvents TxtMahnIhrAnsprechZ3 As System.Windows.Forms.TextBox
    Public WithEvents TxtMahnIhrAnsprechZ2 As System.Windows.Forms.TextBox
    Public WithEvents TxtMahnIhrAnsprechZ1 As System.Windows.Forms.TextBox
    Public WithEvents RadioMahnIhrAnsprechDruN As System.Windows.Forms.RadioButton
    Public WithEvents RadioMahnIhrAnsprechDruJ As System.Windows.Forms.RadioButton
    Public WithEvents LblMahnIhrAnsprechDruJN As System.Windows.Forms.Label
    Public WithEvents GroupIhrAnsprechDruJN As System.Windows.Forms.GroupBox
    Public WithEvents TxtMahnZ5 As System.Windows.Forms.TextBox
    Public WithEvents TxtMahnZ3 As System.Windows.Forms.TextBox
    Public WithEvents TxtMahnZ2 As System.Windows.Forms.TextBox
    Public WithEvents TxtMahnZ1 As System.Windows.Forms.TextBox
    Public WithEvents TxtMahnZ4 As System.Windows.Forms.TextBox
    Public WithEvents CboMahnBanken As System.Windows.Forms.ComboBox
    Public WithEvents LblMahnZahlDat2 As System.Windows.Forms.Label
    Public WithEvents LblMahnZahlDat1 As System.Windows.Forms.Label
    Public WithEvents Drucken1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents DruckenA As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuMahnDruStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuMahnEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As MenuStrip

    ''' <summary>
    ''' At class level Dim means Private, and VB array bounds are upper limits, so this holds 501 by
    ''' 1003 elements with indices 0 to 500 and 0 to 1002.
    ''' </summary>
    Dim TWohZalSatzNr(500, 1002) As Integer

End Class
