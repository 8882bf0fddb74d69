' Declares part of a designer-generated Windows Forms form: label and menu controls declared
' WithEvents, a fixed message, public directory, file and list-view item references, and two
' private start-text strings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Haus6Start
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events, and assigning a new
    ''' control to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents LblFarbeGainsboro As System.Windows.Forms.Label
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Const without a modifier is private to the class; the text means the house is not taken
    ''' over.
    ''' </summary>
    Const HHaus6ObjNein As String = "Haus wird nicht übernommen !"

    ''' <summary>
    ''' Public fields that start as Nothing, so code holding the form can read or replace them.
    ''' </summary>
    Public HDirectoryInfoDaten As System.IO.DirectoryInfo
    Public HDirectoryInfoProg As System.IO.DirectoryInfo
    Public HFileInfoDaten As System.IO.FileInfo
    Public HFileInfoProg As System.IO.FileInfo

    Public LVItemObjNr As ListViewItem
    Public LVItemAnwNr As ListViewItem

    ''' <summary>
    ''' Dim at class level makes these private fields that start as Nothing.
    ''' </summary>
    Dim HStartText1 As String
    Dim HStartText2 As String

End Class
