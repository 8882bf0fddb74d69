Option Strict Off
Option Explicit On
''' <summary>
''' Business-plan step 2. Only H5PObj1Anz names it, when it enables its caller "WPla2" again
''' and shows that caller's house menu entry; it holds what that needs.
''' </summary>
Friend Class H5PWPla2
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuAnzStObj As New System.Windows.Forms.ToolStripMenuItem
End Class
