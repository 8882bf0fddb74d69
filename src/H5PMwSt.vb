' Declares the controls of a Windows Forms window as WithEvents fields (menu items and separators,
' a button, two list views and a label), plus private list-view items and Short values kept as
' form state. The DesignerGenerated attribute marks the class as maintained by the designer, and
' Partial lets other parts of the class add the handlers and logic. Option Strict Off allows late
' binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, any handler with a Handles clause on them is detached
    ''' from the old control and attached to the new one whenever a field is reassigned, and setting
    ''' a field to Nothing drops those handlers.
    ''' </summary>
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonMwStAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both list views are Friend, so code anywhere in the assembly can reach them, not only this
    ''' form.
    ''' </summary>
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblMwStVonHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A class-level Dim makes these fields Private to the form, and both items are Nothing until
    ''' assigned, so any code that reads them first must allow for Nothing.
    ''' </summary>
    Dim LVItemObjNr, LVItemAnzeige As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' These Short fields start at 0 and can hold only -32768 to 32767, so a larger assignment
    ''' throws an OverflowException while integer overflow checks are on.
    ''' </summary>
    Dim HListViewObjNrHoeheVoll, HListViewObjNrHoeheKlein, HListViewObjNrMaxAnz As Short

End Class
