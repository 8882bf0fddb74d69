' Declares the controls and shared fields of a Windows Forms window: three list views, four date
' pickers and two buttons, radio buttons, a group box, a label, a menu strip with its items and
' separators, and print, preview, print-dialog and page-setup components. The DesignerGenerated
' attribute marks this part of the partial class as maintained by the Windows Forms designer.
' Event handlers anywhere in the class can attach to the WithEvents controls through Handles
' clauses. The remaining fields hold an integer table, list view item references and size values
' that the class's methods share.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEinzM
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, so any code holding a reference to the form can reach these list views. WithEvents
    ''' means reassigning a field detaches Handles-bound handlers from the old control and attaches
    ''' them to the new one.
    ''' </summary>
    Public WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Public WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Public WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Private WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Private WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Private WithEvents ButtonAnzNeuAbMo As System.Windows.Forms.Button
    Private WithEvents ButtonAnzNeuDatum As System.Windows.Forms.Button
    Private WithEvents DTPEinzMAbMoBis As System.Windows.Forms.DateTimePicker
    Private WithEvents DTPEinzMAbMoVon As System.Windows.Forms.DateTimePicker
    Private WithEvents DTPEinzMDatumBis As System.Windows.Forms.DateTimePicker
    Private WithEvents DTPEinzMDatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents RadioEinzMAlleEht As System.Windows.Forms.RadioButton
    Private WithEvents RadioEinzMEineEht As System.Windows.Forms.RadioButton
    Private WithEvents GroupEinzMAlleEineEht As System.Windows.Forms.GroupBox
    Private WithEvents RadioEinzMAbrjVorj As System.Windows.Forms.RadioButton
    Friend WithEvents LblEinzMAbrjVorjHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Declared without bounds, so the array stays Nothing until ReDim or an assignment gives it a
    ''' size; indexing it earlier throws a NullReferenceException.
    ''' </summary>
    Dim TWohZalSatzNr(,) As Integer
    ''' <summary>
    ''' Dim at class level makes these fields Private; each stays Nothing until an item is assigned.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem
    ''' <summary>
    ''' These Short fields start at zero and cannot exceed 32767; assigning a larger value raises an
    ''' OverflowException.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short
End Class
