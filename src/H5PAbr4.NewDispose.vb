' Builds and tears down a Windows Forms form: the constructor runs the base Form constructor and
' then InitializeComponent, and Dispose releases the components container before passing control
' to the base class. The fields are two private integer tables and public controls declared
' WithEvents, so handler methods can bind to them with Handles clauses.
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB array bounds are inclusive upper indices, so this table has 501 by 1003 entries (0..500
    ''' and 0..1002), all starting at 0.
    ''' </summary>
    Dim TWohZalSatzNr(500, 1002) As Integer
    ''' <summary>
    ''' Holds 1001 entries, indices 0 through 1000, all starting at 0.
    ''' </summary>
    Dim TAusR1234ZalSatzNr(1000) As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form is constructed first, so it exists before InitializeComponent runs against
        ' it.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; on the finalizer path disposing is
        ' False and other managed objects must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whatever the value of disposing, so the base Form frees its own resources on
        ' both paths.
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents RadioAbr4LohnAntN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4LohnAntJ As System.Windows.Forms.RadioButton
    Public WithEvents GroupAbr4LohnAntJN As System.Windows.Forms.GroupBox
    Public WithEvents RadioAbr4ZaehlerDruN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4ZaehlerDruJ As System.Windows.Forms.RadioButton
    Public WithEvents GroupAbr4IhreZaehlerJN As System.Windows.Forms.GroupBox
    Public WithEvents ButtonAbr4Zurueck As System.Windows.Forms.Button
    Public WithEvents RadioAbr4IhrAnsprechDruN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhrAnsprechDruJ As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr4IhrAnsprechZ3 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4IhrAnsprechZ2 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4IhrAnsprechZ1 As System.Windows.Forms.TextBox
    Public WithEvents GroupAbr4IhrAnsprechDruJN As System.Windows.Forms.GroupBox
    Public WithEvents RadioAbr4NeueVorausN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4NeueVorausJ As System.Windows.Forms.RadioButton
    Public WithEvents GroupAbr4NeueVorausJN As System.Windows.Forms.GroupBox
    Public WithEvents RadioAbr4IhreEinzN As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr4IhreEinzJ As System.Windows.Forms.RadioButton
    Public WithEvents GroupAbr4IhreEinzJN As System.Windows.Forms.GroupBox
    Public WithEvents CboAbr4Banken As System.Windows.Forms.ComboBox
    Public WithEvents TxtAbr4Z4 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4Z3 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4Z2 As System.Windows.Forms.TextBox
    Public WithEvents TxtAbr4Z1 As System.Windows.Forms.TextBox
    Public WithEvents LblAbr4Banken As System.Windows.Forms.Label
    Public WithEvents MnuAbr4ZusKontrolleSummen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusKontrolleWoh As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuAbr4ZusNeueVortraege As System.Windows.Forms.ToolStripMenuItem
End Class
