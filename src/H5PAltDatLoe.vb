' Declares part of a designer-generated Windows Forms dialog, whose controls are declared
' WithEvents so that handlers in the class can attach through Handles clauses, alongside private
' state that persists between those handlers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupAltDatLoe As System.Windows.Forms.GroupBox
    Friend WithEvents RadioAlteZahl As System.Windows.Forms.RadioButton
    Friend WithEvents LblAlteZahlHilfe As System.Windows.Forms.Label
    Friend WithEvents ButtonAlteZahlAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonAlteZahlLoe As System.Windows.Forms.Button
    Friend WithEvents ButtonAlteSollLoe As System.Windows.Forms.Button
    Friend WithEvents ButtonAlteSollAnzNeu As System.Windows.Forms.Button
    Friend WithEvents LblEineEhtLoeHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEinHausLoeHilfe As System.Windows.Forms.Label
    Friend WithEvents RadioEinHausLoe As System.Windows.Forms.RadioButton

#Region "Declarations"
    ''' <summary>
    ''' Declared Long while HWohGeloescht is Short, so this counter can pass 32,767 without
    ''' overflowing.
    ''' </summary>
    Private HZalGeloescht As Long
    Private HWohGeloescht As Short

    Private HFileInfoDaten As System.IO.FileInfo
    ''' <summary>
    ''' These ListViewItem fields are form-level, so they start as Nothing and keep their last item
    ''' between calls.
    ''' </summary>
    Private LVItemAnzeige As ListViewItem
    Private LVItemBanken As ListViewItem
    Private LVItemEhtNr As ListViewItem
    Private LVItemObjNr As ListViewItem
    Private HZwLVItemEhtNr12 As String
    ''' <summary>
    ''' The ObjNr and EhtNr list views each get the same trio of full height, small height and
    ''' maximum count, all Short and zero until assigned.
    ''' </summary>
    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short

#End Region

End Class
