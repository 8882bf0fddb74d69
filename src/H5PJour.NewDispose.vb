' Windows form part that builds its controls in the constructor, releases its component container
' on disposal, and declares the label and menu fields, which are bound with WithEvents, along with
' five Decimal totals that start at zero.
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist before any other code uses them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Owned components are released only on an explicit Dispose call, not on the finalizer
        ' path.
        If Disposing Then
            ' The container may be Nothing, so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own resources are always freed.
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.

    Public WithEvents LblJourUeb1 As Label
    Public WithEvents LblJourNachBisDatum As Label
    Public WithEvents LblJourAnzahl As Label
    Public WithEvents LblJourVorVonDatum As Label
    Public WithEvents LblJourBis As Label
    Public WithEvents LblJourDatumVon As Label
    Public WithEvents MnuJourLoe As ToolStripMenuItem
    Public WithEvents MnuJourDruStart As ToolStripMenuItem
    Public WithEvents MnuAnzStObj As ToolStripMenuItem
    Public WithEvents MnuJourEnde As ToolStripMenuItem
    Public WithEvents MenuStrip2 As MenuStrip

    ''' <summary>
    ''' Decimal keeps these base-10 totals exact, with no binary rounding.
    ''' </summary>
    Dim HSuBruStFrei As Decimal = 0D
    Dim HSuBruStPfli As Decimal = 0D
    Dim HSuMwStBetr As Decimal = 0D
    Dim HSuVStBetr As Decimal = 0D
    Dim HSuVStBru As Decimal = 0D
End Class
