' Holds the per-instance state of a Windows Forms form: three list view item references, seven
' decimal sums, a two-dimensional integer array with a count limit, two sort strings, and list
' view height and count settings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class H5PObjAu
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private LVItemObjNr As ListViewItem
    Private LVItemVKtoNr As ListViewItem
    Private LVItemAnzeige As ListViewItem
    Private HSuVKtoBetr As Decimal
    Private HSuVKtoVSt As Decimal
    Private HSuArbeit2 As Decimal
    Private HSuArbeit3 As Decimal
    Private HSuArbeit4 As Decimal
    Private HSuVKtoKESt As Decimal
    Private HSuVKtoSoli As Decimal

    ''' <summary>
    ''' Initialized to 1000 for each form instance before the constructor body runs.
    ''' </summary>
    Private HTVKtoMaxAnzahl As Integer = 1000
    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until it is allocated with ReDim or New.
    ''' </summary>
    Private TVKtoZALSatzNr(,) As Integer
    Private HVKtoNrSortAuf As String
    Private HVKtoNrSortAb As String

    Private HListViewObjNrHoeheVoll As Short
    Private HListViewObjNrHoeheKlein As Short
    Private HListViewObjNrMaxAnz As Short
    Private HListViewVKtoNrHoeheVoll As Short
    Private HListViewVKtoNrHoeheKlein As Short

End Class
