' Declares part of the H5PZahl form: its controls and the private fields that hold layout and
' editing state for the rest of the partial class. The controls are declared WithEvents, so any
' Sub in the class can attach to their events with a Handles clause. Six list views (ObjNr,
' Banken, ZahlAlt, EhtNr, BuTexte, VKtoNr) each have a matching LVItem field for one item of that
' list. Several of them also have paired Voll and Klein sizes, so the layout can switch between
' two geometries depending on whether the editable text is visible.
Imports System.IO                       'Für StreamWriter
Imports System.Globalization            'Für CultureInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-bound
    ''' event handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMwSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not just
    ''' code in this form.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LblZahlUeb1Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlSpEnde As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The four ERueck boxes and labels are separate numbered fields, not an array, so code that
    ''' treats them alike must name each one. Only the first box has a Hilfe label.
    ''' </summary>
    Friend WithEvents LblZahlERueck1 As System.Windows.Forms.Label
    Friend WithEvents TxtZahlERueck1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtZahlERueck2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtZahlERueck3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtZahlERueck4 As System.Windows.Forms.TextBox
    Friend WithEvents LblZahlERueck2 As System.Windows.Forms.Label
    Friend WithEvents LblZahlERueck3 As System.Windows.Forms.Label
    Friend WithEvents LblZahlERueck4 As System.Windows.Forms.Label
    Friend WithEvents LblZahlERueck1Hilfe As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblZahlKESt As System.Windows.Forms.Label
    Friend WithEvents LblZahlSoli As System.Windows.Forms.Label
    Friend WithEvents LblZahlKEStHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlSoliHilfe As System.Windows.Forms.Label
    Friend WithEvents TxtZahlKESt As System.Windows.Forms.TextBox
    Friend WithEvents TxtZahlSoli As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each of these list views has an LVItem field below with the same suffix, used for one of its
    ''' items.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewBanken As System.Windows.Forms.ListView
    Friend WithEvents ListViewZahlAlt As System.Windows.Forms.ListView
    Friend WithEvents LblListViewZahlAltHilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewBuTexte As System.Windows.Forms.ListView
    Friend WithEvents LblZahlMGSMieteHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlMNKHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlMMwStBetrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblZahlAufteilungBetr As System.Windows.Forms.Label
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents ButtonListViewVKtoNr As System.Windows.Forms.Button
    Friend WithEvents ButtonListViewEhtNr As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblZahlMSummeText As System.Windows.Forms.Label
    Friend WithEvents LblZahlMSummeBetr As System.Windows.Forms.Label
    Friend WithEvents LblZahlESummeText As System.Windows.Forms.Label
    Friend WithEvents LblZahlESummeBetr As System.Windows.Forms.Label
    Friend WithEvents ButtonZahlAbbruch As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Each field refers to at most one ListViewItem at a time, so assigning a new item replaces
    ''' the earlier reference. The list view keeps any item already added to it.
    ''' </summary>
    Private LVItemObjNr As System.Windows.Forms.ListViewItem
    Private LVItemBanken As System.Windows.Forms.ListViewItem
    Private LVItemZahlAlt As System.Windows.Forms.ListViewItem
    Private LVItemEhtNr As System.Windows.Forms.ListViewItem
    Private LVItemBuTexte As System.Windows.Forms.ListViewItem
    Private LVItemVKtoNr As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Because the original value is stored as a String, comparing it with a field's text is a text
    ''' comparison. For example, "5,0" and "5" differ unless both are first parsed as numbers.
    ''' </summary>
    Private HZahlOW As String 'Originalwert bei Änderung
    ''' <summary>
    ''' A Short holds values from -32768 to 32767, which is enough for a pixel height. Keeping both
    ''' heights lets the layout switch between them without working them out again.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short 'Höhe der Objnr-Listbox, wenn beitelbarer Text sichtbar
    Private HListViewObjNrHoeheKlein As Short 'Höhe der Objnr-Listbox, wenn beitelbarer Text unsichtbar
    ''' <summary>
    ''' Short cap on how many entries the ObjNr list shows. Like every numeric field, it is 0 until
    ''' something assigns it.
    ''' </summary>
    Private HListViewObjNrMaxAnz As Short 'Maximalzahl der angezeigten Einträge
    ''' <summary>
    ''' The BuTexte and VKtoNr lists only resize, so they store a height pair but no top position.
    ''' </summary>
    Private HListViewBuTexteHoeheVoll As Short 'Höhe der Zeitachse Liste, wenn beitelbarer Text sichtbar
    Private HListViewBuTexteHoeheKlein As Short 'Höhe der Zeitachse Liste, wenn beitelbarer Text unsichtbar
    Private HListViewVKtoNrHoeheVoll As Short 'Höhe der VKtoNr-Listbox, wenn beitelbarer Text sichtbar
    Private HListViewVKtoNrHoeheKlein As Short 'Höhe der VKtoNr-Listbox, wenn beitelbarer Text unsichtbar
    ''' <summary>
    ''' Only the EhtNr list stores Top values as well as heights, so when the editable text is shown
    ''' or hidden, this list both moves and resizes.
    ''' </summary>
    Private HListViewEhtNrTopVoll As Short 'Top der Ehtnr-Listbox, wenn beitelbarer Text sichtbar
    Private HListViewEhtNrHoeheVoll As Short 'Höhe der Ehtnr-Listbox, wenn beitelbarer Text sichtbar
    Private HListViewEhtNrTopKlein As Short 'Top der Ehtnr-Listbox, wenn beitelbarer Text unsichtbar
    Private HListViewEhtNrHoeheKlein As Short 'Höhe der Ehtnr-Listbox, wenn beitelbarer Text unsichtbar
    Private HListViewEhtNrMaxAnz As Short 'Maximalzahl der angezeigten Einträge
    ''' <summary>
    ''' The date is kept as a String rather than a Date, so its format depends on how it was
    ''' written. It is Nothing until it is first assigned.
    ''' </summary>
    Private HDTPVorgabeDatum As String 'Datum, das das DTPicker zuletzt anzeigt
    ''' <summary>
    ''' General-purpose scratch strings shared across the class. Their contents are only meaningful
    ''' right after the code that last set them.
    ''' </summary>
    Private HZwString1 As String 'Stringvariable 1
    Private HZwString2 As String 'Stringvariable 2
    ''' <summary>
    ''' An Integer column index that starts at 0, so before any column is saved it points to the
    ''' first column.
    ''' </summary>
    Private HMarkierteSpalte As Integer 'um gerade markeirte Spalte der Listviews vor dem Löschvorgang zu sichern
End Class
