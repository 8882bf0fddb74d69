' Partial designer-marked form class whose menu items are WithEvents fields, so Handles clauses
' can bind to their events, alongside form-level state: a two-dimensional integer table, values
' kept for a printout, list view items and sort strings, list view row heights and counts, and two
' decimal totals.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PKaut
    Inherits System.Windows.Forms.Form

    'Kann von Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MnuKautLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuKautEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVermo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As ToolStripMenuItem

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until a ReDim or assignment gives it a size.
    ''' </summary>
    Dim TWohZalSatzNr(,) As Integer
    'Variable für Kautausdruck
    Dim HKautAltDatum As String
    Dim HKautAltBank As Short
    Dim HKautAltBetr As Decimal
    Dim HKautAltLfdNr As Short

    'Listview Anzeige
    Dim HZwArchivDatSortAuf As String
    Dim HZwArchivDatSortAb As String
    Dim LVItemAnzeige As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemObjNr As ListViewItem


    ''' <summary>
    ''' Same trio as the ObjNr fields below, here for the EhtNr list view: full height, small height
    ''' and maximum row count.
    ''' </summary>
    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short

    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short       'Höhe in Pixel
    Dim HListViewObjNrMaxAnz As Short           'Anzahl Zeilen

    ''' <summary>
    ''' Decimal sums amounts exactly without binary rounding and starts at zero.
    ''' </summary>
    Dim HGesSaldo As Decimal
    Dim HSuHausKaut As Decimal

End Class
