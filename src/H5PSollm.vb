' Designer-generated half of a Windows Forms form that declares its controls and a few private
' working fields. Every control field is declared WithEvents, so handlers elsewhere in the partial
' class can bind to it through Handles clauses. Printing is split between a PrintDocument and
' three dialogs that act on it. The fields after the controls keep ListViewItem references, Short
' values for two of the list views, two strings and an Integer between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PSollm
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each field a property, so assigning a new object detaches Handles-bound
    ''' handlers from the old one and attaches them to the new one, and setting Nothing only
    ''' detaches them.
    ''' </summary>
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PageSetupDialog throws if its Document, PageSettings and PrinterSettings are all unset, and
    ''' the preview dialog renders pages only from its Document, so both need PrintDocument1
    ''' assigned before showing.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintPage fires once per page and keeps producing pages while its handler sets HasMorePages
    ''' to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MnuSollmDruckStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblSollmSpEnde As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtSollmERueck1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSollmERueck2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSollmERueck3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSollmERueck4 As System.Windows.Forms.TextBox
    Friend WithEvents LblSollmERueck1 As System.Windows.Forms.Label
    Friend WithEvents LblSollmERueck2 As System.Windows.Forms.Label
    Friend WithEvents LblSollmERueck3 As System.Windows.Forms.Label
    Friend WithEvents LblSollmERueck4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time, so adding an item already held by
    ''' another list raises ArgumentException.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblSollmText2 As System.Windows.Forms.Label
    Friend WithEvents LblSollmText3 As System.Windows.Forms.Label
    Friend WithEvents ListViewBuTexte As System.Windows.Forms.ListView
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonSollmAbbruch As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Each field holds one item reference, so reusing the same instance for a second Add runs into
    ''' that single-owner rule unless it is removed or cloned first.
    ''' </summary>
    Private LVItemObjNr As ListViewItem
    Private LVItemEhtNr As ListViewItem
    Private LVItemAnzeige As ListViewItem
    Private LVItemBuTexte As ListViewItem

    ''' <summary>
    ''' Short holds -32768 to 32767, and storing a larger Integer raises OverflowException while
    ''' Visual Basic's default overflow checks are on.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short

    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short

    ''' <summary>
    ''' Both start as Nothing; Len and comparison with "" treat that as empty, but instance members
    ''' such as Length throw NullReferenceException.
    ''' </summary>
    Private HZwString1 As String
    Private HZwString2 As String

    ''' <summary>
    ''' Starts at 0 until assigned, so a read before assignment sees 0 rather than any distinct
    ''' unset marker.
    ''' </summary>
    Private HMarkierteSpalte As Integer

End Class
