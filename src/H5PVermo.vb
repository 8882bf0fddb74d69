' Declares the menu entries, list views, date pickers, labels, button and print components of a
' Windows Forms form, plus its private working fields; DesignerGenerated marks the class as
' maintained by the Windows Forms designer, and Partial lets other declarations of the class add
' members. Every control field is WithEvents, so a method with a Handles clause naming one of them
' is bound to whatever object the field currently holds, and assigning a new object moves that
' binding. No field is Shared, so each form instance keeps its own copy of every value.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PVermo
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Menu entries and separators; a ToolStripSeparator only draws a dividing line between
    ''' neighbouring entries.
    ''' </summary>
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuVermoDruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckStartWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuVermoEnde As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time, so adding the same item object to
    ''' a second list throws an ArgumentException.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ButtonVermoAnzNeu As System.Windows.Forms.Button
    Friend WithEvents LblVermoDatumHilfe As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker Value is a full DateTime that keeps its time of day even when the display
    ''' shows only the date, so comparing it with a date-only value can differ by that time part.
    ''' </summary>
    Friend WithEvents DTPVermoDatumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblVermoUeb1 As System.Windows.Forms.Label
    Friend WithEvents ListViewBanken As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page, and setting HasMorePages to True in that
    ''' handler requests one more page.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LblVermoDatum As System.Windows.Forms.Label
    Friend WithEvents DTPVermoDatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListViewRueckstaende As System.Windows.Forms.ListView
    Friend WithEvents ListViewGuthaben As System.Windows.Forms.ListView
    Friend WithEvents LblVermoBanken As System.Windows.Forms.Label
    Friend WithEvents LblVermoRueckstaende As System.Windows.Forms.Label
    Friend WithEvents LblVermoGuthaben As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckStartHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckHaus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckWoh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Decimal keeps sums of decimal amounts exact, for example 0.1 + 0.2 gives 0.3, where Double
    ''' would give 0.30000000000000004.
    ''' </summary>
    Private HEhtSaldoR14Rueckstaende As Decimal
    Private HEhtSaldoNKRueckstaende As Decimal
    Private HEhtSaldoR14Guthaben As Decimal
    Private HEhtSaldoNKGuthaben As Decimal
    ''' <summary>
    ''' These four fields repeat the name endings of the four above; all of them start at 0 in each
    ''' new form instance.
    ''' </summary>
    Private HEhtSuSaldoR14Rueckstaende As Decimal
    Private HEhtSuSaldoNKRueckstaende As Decimal
    Private HEhtSuSaldoR14Guthaben As Decimal
    Private HEhtSuSaldoNKGuthaben As Decimal
    Private HEhtERueck1234 As Decimal

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until a ReDim or an assignment gives it two
    ''' dimensions; indexing it before then throws a NullReferenceException.
    ''' </summary>
    Private TWohZalSatzNr(,) As Integer
    ''' <summary>
    ''' These fields start as Nothing.
    ''' </summary>
    Private LVItemObjNr As ListViewItem
    Private LVItemAnzeige As ListViewItem
    Private LVItemEhtNr As ListViewItem
    Private LVItemBanken As ListViewItem

    ''' <summary>
    ''' Short holds -32768 to 32767; with VB's default overflow checking, assigning a larger value,
    ''' for example an Integer sum of 40000, throws an OverflowException.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short
    Private HListViewBankenHoeheVoll As Short
    Private HListViewBankenHoeheKlein As Short

    ''' <summary>
    ''' Integer counters that start at 0.
    ''' </summary>
    Private HDruZZRueckstaende As Integer
    Private HDruZZGuthaben As Integer
    ''' <summary>
    ''' These flags start as False and keep their value until reassigned, so whatever one pass
    ''' leaves set is still seen by the next pass on the same form instance.
    ''' </summary>
    Private HDruBankenJN As Boolean
    Private HDruRueckstaendeJN As Boolean
    Private HDruGuthabenJN As Boolean
    Private HDruBlattkopf As Boolean
    Private HDruWeiter As Boolean

End Class
