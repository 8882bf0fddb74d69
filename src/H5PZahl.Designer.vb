Partial Friend Class H5PZahl
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents TxtZahlArbeit4 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlArbeit3 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlArbeit2 As System.Windows.Forms.TextBox
    Public WithEvents ButtonZahlSp As System.Windows.Forms.Button
    Public WithEvents TxtZahlText3 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlMGSMiete As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlMMwStBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlMNK As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlMKMiete As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlENK As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlVStBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlVStProz As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlBetr As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlText2 As System.Windows.Forms.TextBox
    Public WithEvents TxtZahlText1 As System.Windows.Forms.TextBox
    Public WithEvents LblZahlArbeit4 As System.Windows.Forms.Label
    Public WithEvents LblZahlArbeit3 As System.Windows.Forms.Label
    Public WithEvents LblZahlArbeit2 As System.Windows.Forms.Label
    Public WithEvents LblZahlArbeit24 As System.Windows.Forms.Label
    Public WithEvents LblZahlHinweis As System.Windows.Forms.Label
    Public WithEvents LblZahlUeb1 As System.Windows.Forms.Label
    Public WithEvents LblZahlMGSMiete As System.Windows.Forms.Label
    Public WithEvents LblZahlMMwStBetr As System.Windows.Forms.Label
    Public WithEvents LblZahlAbMoHilfe As System.Windows.Forms.Label
    Public WithEvents LblZahlDatumHilfe As System.Windows.Forms.Label
    Public WithEvents LblZahlMNK As System.Windows.Forms.Label
    Public WithEvents LblZahlMKMiete As System.Windows.Forms.Label
    Public WithEvents LblZahlENK As System.Windows.Forms.Label
    Public WithEvents LblZahlVStBetr As System.Windows.Forms.Label
    Public WithEvents LblZahlVStProz As System.Windows.Forms.Label
    Public WithEvents LblZahlBetr As System.Windows.Forms.Label
    Public WithEvents LblZahlTexte As System.Windows.Forms.Label
    Public WithEvents LblZahlAbMo As System.Windows.Forms.Label
    Public WithEvents LblZahlDatum As System.Windows.Forms.Label
    Public WithEvents MnuZahlLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAnzJour As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuZahlEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
End Class
