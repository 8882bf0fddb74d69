' Declares part of a Windows Forms window: menu items and separators bound with WithEvents, plus
' private fields for decimal amounts, list view items and short height and count values.
Imports System.Drawing.Printing

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer

    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' WithEvents lets handlers in the rest of this partial class attach to these items through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Decimal holds exact base-ten values, so 0.1 plus 0.2 gives exactly 0.3.
    ''' </summary>
    Dim HGesSaldo As Decimal
    Dim HEhtERueck1234 As Decimal


    Dim LVItemObjNr As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    Dim LVItemAnzeige As ListViewItem

    ''' <summary>
    ''' A Short holds at most 32767, so any height or count stored here must stay within that range.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short

    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short

End Class
