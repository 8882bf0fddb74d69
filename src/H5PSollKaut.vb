' Declares the controls and form-level variables of a Windows Forms window. The controls are a
' date picker, an amount box and three text boxes with their labels, two buttons, print,
' page-setup and preview dialogs with a print document, four list views, and menu items and
' separators. The controls are Friend WithEvents fields, so procedures in the same class can
' attach event handlers to them with Handles clauses. The variables declared with Dim are private
' to the form and persist between event calls: list view items, Short heights and counts for three
' list views, two strings and one integer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PSollKaut
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Numbered separators appear in no particular order, and some numbers are skipped. Because
    ''' they are Friend, any code in the same assembly can reach them, not just this form.
    ''' </summary>
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblSollKautUeb1 As System.Windows.Forms.Label
    ''' <summary>
    ''' With WithEvents, assigning a new picker to this field moves any Handles-bound handlers to
    ''' the new instance, and the old instance loses them.
    ''' </summary>
    Friend WithEvents DTPSollKautDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblSollKautDatum As System.Windows.Forms.Label
    Friend WithEvents LblSollKautDatumHilfe As System.Windows.Forms.Label
    Friend WithEvents LblSollKautBetr As System.Windows.Forms.Label
    ''' <summary>
    ''' The amount arrives as free text in a TextBox. Nothing declared here restricts it to digits.
    ''' </summary>
    Friend WithEvents TxtSollKautBetr As System.Windows.Forms.TextBox
    Friend WithEvents LblSollKautText1 As System.Windows.Forms.Label
    Friend WithEvents LblSollKautText2 As System.Windows.Forms.Label
    Friend WithEvents LblSollKautText3 As System.Windows.Forms.Label
    Friend WithEvents TxtSollKautText1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSollKautText2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSollKautText3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSollKautSp As System.Windows.Forms.Button
    ''' <summary>
    ''' The three dialogs and the document are held as fields, so settings chosen in one dialog are
    ''' kept for later calls while the form lives.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' PrintDocument raises its PrintPage event once per page. A handler bound through WithEvents
    ''' must set HasMorePages to get a further page.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents LblSollKautSpEnde As System.Windows.Forms.Label
    ''' <summary>
    ''' Four separate ListView controls are declared, each paired with one of the LVItem variables
    ''' below.
    ''' </summary>
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents LblListViewEhtNrHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewBuTexte As System.Windows.Forms.ListView
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second button alongside ButtonSollKautSp. Which one acts as accept or cancel is not set by
    ''' these declarations.
    ''' </summary>
    Friend WithEvents ButtonSollKautAbbruch As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    'HIMMELSRICHTUNG In diesem Bereich werden die FormularVariable deklariert

    Dim LVItemObjNr As ListViewItem
    ''' <summary>
    ''' Dim at class level is Private, so these fields are invisible outside the form. Until they
    ''' are assigned, each LVItem field is Nothing.
    ''' </summary>
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem
    Dim LVItemBuTexte As ListViewItem
    ''' <summary>
    ''' Short holds only -32768 to 32767, so any height or count stored here beyond that range
    ''' throws an OverflowException on assignment. Each starts at 0.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short
    Dim HListViewBuTexteHoeheVoll As Short
    Dim HListViewBuTexteHoeheKlein As Short
    ''' <summary>
    ''' Both strings start as Nothing, not as an empty string, until code assigns them.
    ''' </summary>
    Dim HZwString1 As String
    Dim HZwString2 As String
    ''' <summary>
    ''' Declared as Integer, unlike the Short fields above, and it starts at 0.
    ''' </summary>
    Dim HMarkierteSpalte As Integer

    'END HIMMELSRICHTUNGEN
End Class
