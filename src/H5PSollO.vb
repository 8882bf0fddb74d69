' Declares the controls and state fields of a Windows Forms form, one part of a Partial Friend
' class marked as designer-generated. It holds menu items, separators, two ListViews, labels, a
' button and a set of printing components. The WithEvents fields let methods elsewhere in the
' class attach handlers through Handles clauses. The private fields hold counters, list items,
' sort strings, a column index and Decimal totals. Option Strict Off in this file allows implicit
' narrowing conversions and late binding in its code.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PSollO
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Because these are declared WithEvents, assigning a new object to one of them moves every
	''' Handles-bound handler to that object, and assigning Nothing detaches them.
	''' </summary>
	Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
	''' <summary>
	''' The four printing objects are independent fields, and nothing in these declarations links
	''' the dialogs to PrintDocument1.
	''' </summary>
	Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents MnuSollODruckStart As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents Drucken As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents LblListViewAnzeigeEhtNr As System.Windows.Forms.Label
	Friend WithEvents LblSollOFertig As System.Windows.Forms.Label
	Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ButtonSollOAnzNeuEhtNr As System.Windows.Forms.Button
	''' <summary>
	''' ListViewAnzeigeEhtNr and ListViewBuTexte are matched by the item fields LVItemAnzeigeEhtNr
	''' and LVItemBuTexte declared below.
	''' </summary>
	Friend WithEvents ListViewAnzeigeEhtNr As System.Windows.Forms.ListView
	Friend WithEvents LblListViewAnzeigeEhtNrHilfe As System.Windows.Forms.Label
	Friend WithEvents ListViewBuTexte As System.Windows.Forms.ListView
	Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem

	''' <summary>
	''' A Short tops out at 32767, and because Visual Basic checks integer overflow by default,
	''' counting past that throws OverflowException.
	''' </summary>
	Private HSoAnz As Short '//Anzahl der erstellten Sollstellungen
	''' <summary>
	''' Dim at class level in a class is Private, so these fields are as hidden as the Private ones
	''' around them.
	''' </summary>
	Dim LVItemAnzeigeEhtNr As ListViewItem '//Item für die ListView-Anzeigefelder
	Dim LVItemBuTexte As ListViewItem '//Item für die ListView-Anzeigefelder

	Dim HSortAbObjNr As String '//String für die Objekt-ListView Gr: Abrechnung/Objekt
	Dim HSortAufObjNr As String '//String für die Objekt-ListView Gr: Sollstellung/Auszug
	Dim HSortAufObjNrEhtNr1 As String '//String für die Objekt-ListView Gr: Sollstellung/Auszug
	Private HZwString1 As String
	Private HZwString2 As String
	''' <summary>
	''' It starts at 0 until assigned, which is also a valid column index.
	''' </summary>
	Private HMarkierteSpalte As Integer '//Für die ListView Spalten Nr
	''' <summary>
	''' This has the same 32767 ceiling and overflow behaviour as HSoAnz.
	''' </summary>
	Private HSoAnzaO As Short

	''' <summary>
	''' These Decimal fields start at 0 and keep base-10 fractions exact, so 0.1 + 0.2 gives exactly
	''' 0.3, whereas Double gives 0.30000000000000004.
	''' </summary>
	Private HEhtSuENKaO As Decimal
	Private HEhtSuERueck1234aO As Decimal
	Private HEhtSuMKMieteaO As Decimal
	Private HEhtSuMGSMieteaO As Decimal
	Private HEhtSuMNKaO As Decimal
End Class
