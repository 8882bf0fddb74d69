' Holds the fields of a designer-generated Windows Forms form: a FileInfo, a Boolean flag, two
' ListViewItem references, and Short height and count values for two list views.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Dim HFileInfoDaten As System.IO.FileInfo
    Dim H1Durchl As Boolean

    Dim LVItemObjNr As ListViewItem
    Dim LVItemEhtNr As ListViewItem
    ''' <summary>
    ''' Short caps these values at 32767, so a larger height or count overflows when it is assigned.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll As Short
    Dim HListViewObjNrHoeheKlein As Short
    Dim HListViewObjNrMaxAnz As Short

    Dim HListViewEhtNrHoeheVoll As Short
    Dim HListViewEhtNrHoeheKlein As Short
    Dim HListViewEhtNrMaxAnz As Short

    Dim HWohGeloescht As Short

End Class
