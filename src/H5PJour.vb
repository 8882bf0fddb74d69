Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PJour
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private, so only code inside this class can reach the designer's component container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Short holds only -32768 to 32767. Under Option Strict Off, a larger Integer assigned here
    ''' compiles but raises OverflowException at run time.
    ''' </summary>
    Private HAnzahlVorVonDatum, HAnzahlNachBisDatum As Short

#Region "weitere Deklarationen"
    ''' <summary>
    ''' A ListViewItem can sit in only one ListView at a time, and adding the same instance twice
    ''' throws ArgumentException. Each Add needs a fresh item in this field.
    ''' </summary>
    Private LVItemAnzeige As ListViewItem   'für ListView Anzeige
    Private LVItemBanken As ListViewItem    'für ListView Banken
    Private LVItemObjNr As ListViewItem     'für ListView ObjNr
    Private LVItemEhtNr As ListViewItem     'für ListView EhtNr
    ''' <summary>
    ''' All three are Short, with the same -32768 to 32767 limit as the counters above.
    ''' </summary>
    Private HListViewObjNrHoeheVoll, HListViewObjNrHoeheKlein, HListViewObjNrMaxAnz As Short 'hilfreich bei Übersicht
#End Region
End Class
