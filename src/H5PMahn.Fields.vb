' Declares the form's shared state: menu items and separators declared WithEvents so that Handles
' clauses in the class can bind to their events, plus private fields for a date, a fixed message
' text, four ListViewItem references, six Decimal amounts and six Short values named for list view
' heights and counts.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PMahn
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    Private HDateZahlBis As Date
    Private Const HMsgKeineEhtMahnung As String = "keine Wohnung mit Mahnsaldo vorhanden !"
    ''' <summary>
    ''' Each ListViewItem field holds Nothing until assigned.
    ''' </summary>
    Private LVItemObjNr As System.Windows.Forms.ListViewItem
    Private LVItemAnzeige As System.Windows.Forms.ListViewItem
    Private LVItemKontoauszug As System.Windows.Forms.ListViewItem
    Private LVItemEhtNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Decimal keeps these amounts exact in base ten, so sums and differences carry no binary
    ''' rounding error.
    ''' </summary>
    Private HEhtERueck1234 As Decimal
    Private HEhtSaldo1 As Decimal
    Private HEhtSaldo2 As Decimal
    Private HGesSaldo As Decimal
    Private HEhtSuSaldo1 As Decimal
    Private HEhtSuSaldo2 As Decimal
    ''' <summary>
    ''' Short limits these values to the range -32768 to 32767.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewAnzeigeHoeheVoll As Short
    Private HListViewAnzeigeHoeheKlein As Short
    Private HListViewAnzeigeMaxAnz As Short
End Class
