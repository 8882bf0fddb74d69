' Declares the designer half of a Windows Forms dialog: its controls, a set of private working
' fields, the constructor and disposal. The controls include text boxes, a radio button, a print
' menu with page setup, print dialog and preview, two separate PrintDocument objects, and three
' list views. The private Decimal, String and Short fields live as long as the form, so values
' written by one method stay available to later calls. Construction builds the controls through
' InitializeComponent, and Dispose releases the component container before the base form cleans
' up.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PWPla5
	Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The class itself is Friend, so these Public controls reach no further than the Friend fields
    ''' below. WithEvents lets handler methods declared with Handles attach automatically whenever a
    ''' control is assigned to the field.
    ''' </summary>
    Public WithEvents ButtonWPla5Zurueck As System.Windows.Forms.Button
    Public WithEvents TxtWPla5IhrAnsprechZ3 As System.Windows.Forms.TextBox
    Public WithEvents TxtWPla5IhrAnsprechZ2 As System.Windows.Forms.TextBox
    Public WithEvents TxtWPla5IhrAnsprechZ1 As System.Windows.Forms.TextBox
    Public WithEvents RadioWPla5IhrAnsprechDruN As System.Windows.Forms.RadioButton
    Friend WithEvents MnuWPla5DruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Each PrintDocument raises its own PrintPage events, so printing or previewing one never runs
    ''' the page handler of the other.
    ''' </summary>
    Friend WithEvents PrintDocumentZus As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MnuWPla5DruStartWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuWPla5DruStartZus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckvorschauWPla1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenWPla1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenWPlaA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauZus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenZus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocumentWPla As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewWPla As System.Windows.Forms.ListView
    Friend WithEvents LblListViewZus As System.Windows.Forms.Label
    Friend WithEvents ListViewZus As System.Windows.Forms.ListView
    Friend WithEvents ButtonListViewZusEnde As System.Windows.Forms.Button
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem

	''' <summary>
	''' Item references kept at form level outlast a single method, so one method can create an item
	''' and a later one can keep filling its subitems.
	''' </summary>
	Private HMonateAnzahl As Integer
	Private LVItemEhtNr As ListViewItem
    Private LVItemWPla As ListViewItem
    Private LVItemZus As ListViewItem
    Private HListViewEhtNrHoeheVoll As Short
	Private HListViewEhtNrHoeheKlein As Short 
	Private HListViewEhtNrMaxAnz As Short
	''' <summary>
	''' An enumerator stored in a field keeps its position between calls instead of restarting each
	''' time.
	''' </summary>
	Private EnumEhtNr As IEnumerator
	''' <summary>
	''' Decimal keeps sums of money-like values exact: adding 0.1 ten times gives exactly 1.0, where
	''' Double would drift.
	''' </summary>
	Private HSuPers1 As Decimal
	Private HSuPers2 As Decimal
	Private HSuPers3 As Decimal
	Private HWSu1 As Decimal
	Private HWSuENkHz As Decimal
	''' <summary>
	''' Starts as False until code sets it.
	''' </summary>
	Private HWSuAdditionENkHz As Boolean
	Private HWBa As Decimal 
	Private HTextSpalte1 As String
	Private HWRueck1 As Decimal 
	Private HWRueck2 As Decimal 
	Private HWRueck3 As Decimal 
	Private HWRueck4 As Decimal 
	Private HWRueck1jE As Decimal 
	Private HWRueck2jE As Decimal 
	Private HWRueck3jE As Decimal 
	Private HWRueck4jE As Decimal 
	
	Private HSuRueckAuft1 As Decimal
    Private HSuRueckAuft2 As Decimal 
    Private HSuRueckAuft3 As Decimal 
    Private HSuRueckAuft4 As Decimal 
    Private HWNkHzjE As Decimal
    Private HWPla5TextUeb2 As String
	Private HWPla5TextUeb3 As String

    ''' <summary>
    ''' The debugger steps over code marked this way.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call; on the finalizer path, managed
        ' objects must not be touched.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base form always gets to release its own resources.
        MyBase.Dispose(Disposing)
    End Sub
	
End Class
