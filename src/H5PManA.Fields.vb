<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class H5PManA
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private HDateHilfTTMMJJJJ As Date
    Private MouseBreiteX As Integer
    ''' <summary>
    ''' Declared as Short, so any value stored here must stay within -32768 to 32767.
    ''' </summary>
    Private HListViewObjNrMaxAnz As Short
End Class
