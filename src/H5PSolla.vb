' Declares form-level state for this partial Windows Forms class: list view items, a column index,
' Short size and count values, and two strings.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PSolla
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Dim LVItemObjNr As ListViewItem
    Dim LVItemAnzeigeEhtNr As ListViewItem
    Dim LVItemBuTexte As ListViewItem

    Dim HMarkierteSpalte As Integer

    ''' <summary>
    ''' These Short fields hold at most 32767, and Visual Basic raises an OverflowException when a
    ''' larger value is assigned.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short

    Dim HZwString1 As String
    Dim HZwString2 As String
    Dim HSoAnz As Short

End Class
