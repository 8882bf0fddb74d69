' Partial Windows form class whose declarations hold form-level fields: two list view items, three
' Short values and a date.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PTermigO
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

#Region "Declarations-Konstanten"

#End Region ' Declarations-Konstanten

#Region "Declarations-Variablen"
    ''' <summary>
    ''' Both items start as Nothing until assigned.
    ''' </summary>
    Dim LVItemObjNr As ListViewItem, LVItemAnzeige As ListViewItem
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short
    ''' <summary>
    ''' An unassigned Date holds the default value, midnight of 1 January of year 1.
    ''' </summary>
    Dim HTermiBisDate As Date
#End Region ' Declarations-Variablen

End Class
