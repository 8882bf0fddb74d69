' Holds the designer-generated half of a form: its buttons, labels, text box, two list views, a
' menu and print components, plus a few private working fields. The controls are WithEvents
' fields, so any Handles clause in this class can bind to their events. Dispose frees the
' components container only on an explicit dispose, then always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PWPla3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below stay Nothing until something assigns them, so any code that reaches
    ''' them before InitializeComponent runs would fail.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False on the finalizer path, where other managed objects may already be
        ' finalized, so the container is touched only on an explicit Dispose.
        If Disposing Then
            ' components can be Nothing when no component needed a container, hence the check.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public fields let code outside this form read or set these controls directly.
    ''' </summary>
    Public WithEvents ButtonWPla3Sp As System.Windows.Forms.Button
    Public WithEvents ButtonWPla3Vor As System.Windows.Forms.Button
    Public WithEvents ButtonWPla3Zurueck As System.Windows.Forms.Button
    Public WithEvents TxtWPla3NeuerAnteil As System.Windows.Forms.TextBox
    Public WithEvents LblWPla3Oben2 As System.Windows.Forms.Label
    Public WithEvents LblWPla3AlphaCode As System.Windows.Forms.Label
    Public WithEvents LblWPla3Oben1 As System.Windows.Forms.Label
    Public WithEvents LblWPla3EhtNr As System.Windows.Forms.Label
    Public WithEvents LblWPla3Bereits As System.Windows.Forms.Label
    Public WithEvents LblWPla3Rest As System.Windows.Forms.Label
    Public WithEvents LblWPla3EhtNrAnzeige As System.Windows.Forms.Label
    Public WithEvents LblWPla3Su As System.Windows.Forms.Label
    Public WithEvents MnuWPla3DruckStart As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuWPla3Ende As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LblWPla3SuHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla3BereitsHilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents LblWPla3NeuerAnteil As System.Windows.Forms.Label
    Friend WithEvents LblWPla3AlphaCodeAnzeige As System.Windows.Forms.Label
    Friend WithEvents LblWPla3ListViewEhtNr As System.Windows.Forms.Label
    Friend WithEvents LblWPla3SpHilfe As System.Windows.Forms.Label
    Friend WithEvents LblWPla3Eingabe As System.Windows.Forms.Label

    ''' <summary>
    ''' Private fields default to Nothing for the items and 0 for the numbers until assigned.
    ''' </summary>
    Private LVItemVKtoNr As ListViewItem
    Private LVItemEhtNr As ListViewItem
    Private MouseBreiteX, MouseHoeheY As Integer
    ''' <summary>
    ''' Decimal keeps exact base-10 values, with no binary rounding error in sums.
    ''' </summary>
    Private HWPla3Betr, HWPla3EhtManAAbr, HWPla3EhtManAWPla As Decimal

End Class
