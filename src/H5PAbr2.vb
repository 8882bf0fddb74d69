' Defines part of a Windows Forms form. The constructor stores a German help sentence in
' HText1Hilfe, which points the user to the reserve name in the house master data (tab
' Banks/Reserves), and then builds the controls. Dispose frees the component container. The fields
' hold two buttons and three numbered sets of controls, R2, R3 and R4, each with sixteen radio
' buttons and a text box, so that handlers in the class can bind to them by name.
Partial Class H5PAbr2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor instead of stopping inside
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The help text is set before InitializeComponent runs, so it already holds its value
        ' while the controls are being created.
        HText1Hilfe = "Die Rücklagenbezeichnung finden Sie in den Haus-Stammdaten, Register Banken/Rücklagen."
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call. During finalization other managed
        ' objects, such as the component container, may already be collected, so they are released
        ' only on this path.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form still frees its window handle and its
        ' child controls.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on these fields receive the control's events.
    ''' Assigning a new control to a field moves those handlers over to it.
    ''' </summary>
    Public WithEvents ButtonAbr2Vor As System.Windows.Forms.Button
    Public WithEvents ButtonAbr2Zurueck As System.Windows.Forms.Button
    ''' <summary>
    ''' R4 set: sixteen radio buttons (GA1 to GA5, QM, Zus1 to Zus7 and the three Anz options), plus
    ''' TxtAbr2R4Betr and three labels.
    ''' </summary>
    Public WithEvents RadioAbr2R4StpAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4GarAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4EhtAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus6 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4Zus1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4QM As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4GA5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4GA4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4GA3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4GA2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R4GA1 As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr2R4Betr As System.Windows.Forms.TextBox
    Public WithEvents LblAbr2R4Auft As System.Windows.Forms.Label
    Public WithEvents LblAbr2R4Betr As System.Windows.Forms.Label
    Public WithEvents LblAbr2R4Name As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupAbr2R4 is declared alongside the R4 controls and shares their R4 suffix.
    ''' </summary>
    Public WithEvents GroupAbr2R4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The R3 set repeats the R4 suffixes control for control, so code written for one set carries
    ''' over by changing only the digit in the names.
    ''' </summary>
    Public WithEvents RadioAbr2R3StpAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3GarAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3EhtAnz As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr2R3Betr As System.Windows.Forms.TextBox
    Public WithEvents RadioAbr2R3Zus7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3Zus6 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3Zus5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3Zus4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3Zus3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3Zus2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3Zus1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3QM As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3GA5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3GA4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3GA3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3GA2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R3GA1 As System.Windows.Forms.RadioButton
    Public WithEvents LblAbr2R3Name As System.Windows.Forms.Label
    Public WithEvents LblAbr2R3Auft As System.Windows.Forms.Label
    Public WithEvents LblAbr2R3Betr As System.Windows.Forms.Label
    Public WithEvents GroupAbr2R3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The R2 set uses the same sixteen radio button suffixes and the same text box suffix as R3
    ''' and R4.
    ''' </summary>
    Public WithEvents RadioAbr2R2StpAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2GarAnz As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2EhtAnz As System.Windows.Forms.RadioButton
    Public WithEvents TxtAbr2R2Betr As System.Windows.Forms.TextBox
    Public WithEvents RadioAbr2R2Zus7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2Zus6 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2Zus5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2Zus4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2Zus3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2Zus2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2Zus1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2QM As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2GA5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2GA4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2GA3 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2GA2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioAbr2R2GA1 As System.Windows.Forms.RadioButton
    Public WithEvents LblAbr2R2Name As System.Windows.Forms.Label
End Class
