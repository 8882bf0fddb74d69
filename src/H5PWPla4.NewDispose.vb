' Defines a Windows Forms form and holds its control fields: for each of the suffixes R2, R3 and
' R4 there is a parallel set of radio buttons (StpAnz, GarAnz, EhtAnz, Zus1 to Zus7, QM, GA1 to
' GA5), an amount text box and labels, plus back and forward buttons. The constructor calls
' InitializeComponent, which fills these WithEvents fields. The Dispose override releases the
' components container before the base form is disposed. A help string refers the user to the
' house master data for the reserve name.
Partial Friend Class H5PWPla4
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		' The base Form must be constructed before InitializeComponent creates and assigns the
		' controls. Until that call runs, every control field below is Nothing.
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call. On the finalizer path it is False,
		' and other managed objects may already be finalized, so the container is left alone.
		If Disposing Then
			' The container may be Nothing if no designer component required one, so the check
			' prevents a NullReferenceException.
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		' Runs for both values of Disposing, so the form's own handle and child controls are
		' always released by the base class.
		MyBase.Dispose(Disposing)
	End Sub

	''' <summary>
	''' German help text naming where the reserve designation is kept: in the house master data, on
	''' the General tab.
	''' </summary>
	Dim HText1Hilfe As String = "Die Rücklagenbezeichnung finden Sie in den Haus-Stammdaten, Register Allgemein."

	''' <summary>
	''' WithEvents lets Handles clauses bind to these controls. Assigning a new control to a field
	''' moves those handlers from the old control to the new one.
	''' </summary>
	Public WithEvents ButtonWPla4Zurueck As System.Windows.Forms.Button
	Public WithEvents ButtonWPla4Vor As System.Windows.Forms.Button
	''' <summary>
	''' R4 set. Radio buttons that share a container are mutually exclusive, so which options
	''' exclude each other depends on where the controls are placed.
	''' </summary>
	Public WithEvents RadioWPla4R4StpAnz As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4GarAnz As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4EhtAnz As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus7 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus6 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus5 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus4 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus3 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus2 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4Zus1 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4QM As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4GA5 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4GA4 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4GA3 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4GA2 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R4GA1 As System.Windows.Forms.RadioButton
	Public WithEvents TxtWPla4R4Betr As System.Windows.Forms.TextBox
	Public WithEvents LblWPla4R4Auft As System.Windows.Forms.Label
	Public WithEvents LblWPla4R4Betr As System.Windows.Forms.Label
	Public WithEvents LblWPla4R4Name As System.Windows.Forms.Label
	Public WithEvents GroupWPla4R4 As System.Windows.Forms.GroupBox
	''' <summary>
	''' R3 set mixes the Opt and Radio prefixes. Any code that refers to these controls by name must
	''' use the exact names declared here.
	''' </summary>
	Public WithEvents OptWPla4R3StpAnz As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3GarAnz As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3EhtAnz As System.Windows.Forms.RadioButton
	Public WithEvents TxtWPla4R3Betr As System.Windows.Forms.TextBox
	Public WithEvents RadioWPla4R3Zus7 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R3Zus6 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R3Zus5 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R3Zus4 As System.Windows.Forms.RadioButton
	Public WithEvents RadioWPla4R3Zus3 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3Zus2 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3Zus1 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3QM As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3GA5 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3GA4 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3GA3 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3GA2 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R3GA1 As System.Windows.Forms.RadioButton
	Public WithEvents LblWPla4R3Name As System.Windows.Forms.Label
	Public WithEvents LblWPla4R3Auft As System.Windows.Forms.Label
	Public WithEvents LblWPla4R3Betr As System.Windows.Forms.Label
	Public WithEvents GroupWPla4R3 As System.Windows.Forms.GroupBox
	''' <summary>
	''' R2 set, with the same option layout as R3 and R4 but named entirely with the Opt prefix.
	''' </summary>
	Public WithEvents OptWPla4R2StpAnz As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2GarAnz As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2EhtAnz As System.Windows.Forms.RadioButton
	Public WithEvents TxtWPla4R2Betr As System.Windows.Forms.TextBox
	Public WithEvents OptWPla4R2Zus7 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2Zus6 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2Zus5 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2Zus4 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2Zus3 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2Zus2 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2Zus1 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2QM As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2GA5 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2GA4 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2GA3 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2GA2 As System.Windows.Forms.RadioButton
	Public WithEvents OptWPla4R2GA1 As System.Windows.Forms.RadioButton
	Public WithEvents LblWPla4R2Name As System.Windows.Forms.Label
End Class
