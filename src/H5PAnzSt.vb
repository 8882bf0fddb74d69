' A designer-generated partial Windows Forms class that declares a radio button, the View menu and
' other menu items, and form-level fields. The fields hold list view items, sort-related strings,
' decimal amounts and short counters, and they live as long as the form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Friend WithEvents RadioAnzStMieterAlle As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Declaring the menu items WithEvents lets Handles clauses in the other partial class parts
    ''' attach their click handlers.
    ''' </summary>
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtSuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Because these are form-level fields, an item reference set in one method stays available to
    ''' later calls.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem

    Dim HZwEhtLastAbrJN As String

    Dim HGA15Kurz As String

    Dim HZwEhtVBegSortAuf As String            'Vertragsbeginn       (Datum)
    Dim HZwEhtVBegSortAb As String
    Dim HZwEhtVEndSortAuf As String            'Vertragsende         (Datum)
    Dim HZwEhtVEndSortAb As String
    Dim HZwEhtName1SortAb As String
    Dim HZwEhtAlphaCodeSortAb As String
    Dim HZwEhtLageSortAb As String

    Dim HZwAnteile As Decimal
    ''' <summary>
    ''' A single As clause types every name in the Dim, so both variables are Decimal.
    ''' </summary>
    Dim HEhtSuGA, HEhtSuEHausgeld As Decimal
    Dim HEhtEHausgeld, HEhtMKMiete, HEhtMGSMiete, HEhtMNK As Decimal

    ''' <summary>
    ''' As Short, each of these values is limited to 32767.
    ''' </summary>
    Dim ZTele, ZHandy, ZEMail As Short
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
End Class
