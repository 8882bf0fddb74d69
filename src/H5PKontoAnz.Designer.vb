<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PKontoAnz
#Region "Vom Windows Form-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub
	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	Public WithEvents LblKontoAnzUeb1 As System.Windows.Forms.Label
	Public WithEvents MnuKontoAnzEnde As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblKontoAnzUeb1 = New System.Windows.Forms.Label
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
		Me.MnuKontoAnzEnde = New System.Windows.Forms.ToolStripMenuItem
		Me.ListViewAnzeige = New System.Windows.Forms.ListView
		Me.DTPKontoAlleVon = New System.Windows.Forms.DateTimePicker
		Me.DTPKontoAlleBis = New System.Windows.Forms.DateTimePicker
		Me.LblKontoAnzUeb2 = New System.Windows.Forms.Label
		Me.MenuStrip2.SuspendLayout()
		Me.SuspendLayout()
		'
		'LblKontoAnzUeb1
		'
		Me.LblKontoAnzUeb1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblKontoAnzUeb1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblKontoAnzUeb1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblKontoAnzUeb1.ForeColor = System.Drawing.Color.Black
		Me.LblKontoAnzUeb1.Location = New System.Drawing.Point(15, 74)
		Me.LblKontoAnzUeb1.Name = "LblKontoAnzUeb1"
		Me.LblKontoAnzUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblKontoAnzUeb1.Size = New System.Drawing.Size(708, 21)
		Me.LblKontoAnzUeb1.TabIndex = 18
		Me.LblKontoAnzUeb1.Text = "LblKontoAnzUeb1"
		Me.LblKontoAnzUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'MenuStrip2
		'
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuKontoAnzEnde})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.Size = New System.Drawing.Size(946, 28)
		Me.MenuStrip2.TabIndex = 19
		'
		'MnuKontoAnzEnde
		'
		Me.MnuKontoAnzEnde.Name = "MnuKontoAnzEnde"
		Me.MnuKontoAnzEnde.Size = New System.Drawing.Size(54, 24)
		Me.MnuKontoAnzEnde.Text = "Ende"
		'
		'ListViewAnzeige
		'
		Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewAnzeige.FullRowSelect = True
		Me.ListViewAnzeige.GridLines = True
		Me.ListViewAnzeige.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.ListViewAnzeige.HideSelection = False
		Me.ListViewAnzeige.Location = New System.Drawing.Point(15, 135)
		Me.ListViewAnzeige.MultiSelect = False
		Me.ListViewAnzeige.Name = "ListViewAnzeige"
		Me.ListViewAnzeige.Size = New System.Drawing.Size(705, 97)
		Me.ListViewAnzeige.TabIndex = 3
		Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
		Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
		'
		'DTPKontoAlleVon
		'
		Me.DTPKontoAlleVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPKontoAlleVon.Location = New System.Drawing.Point(730, 74)
		Me.DTPKontoAlleVon.Name = "DTPKontoAlleVon"
		Me.DTPKontoAlleVon.Size = New System.Drawing.Size(165, 25)
		Me.DTPKontoAlleVon.TabIndex = 20
		'
		'DTPKontoAlleBis
		'
		Me.DTPKontoAlleBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPKontoAlleBis.Location = New System.Drawing.Point(730, 113)
		Me.DTPKontoAlleBis.Name = "DTPKontoAlleBis"
		Me.DTPKontoAlleBis.Size = New System.Drawing.Size(165, 25)
		Me.DTPKontoAlleBis.TabIndex = 21
		'
		'LblKontoAnzUeb2
		'
		Me.LblKontoAnzUeb2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblKontoAnzUeb2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblKontoAnzUeb2.ForeColor = System.Drawing.Color.Black
		Me.LblKontoAnzUeb2.Location = New System.Drawing.Point(15, 104)
		Me.LblKontoAnzUeb2.Name = "LblKontoAnzUeb2"
		Me.LblKontoAnzUeb2.Size = New System.Drawing.Size(703, 28)
		Me.LblKontoAnzUeb2.TabIndex = 22
		Me.LblKontoAnzUeb2.Text = "LblKontoAnzUeb2"
		Me.LblKontoAnzUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'H5PKontoAnz
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(946, 490)
		Me.Controls.Add(Me.LblKontoAnzUeb2)
		Me.Controls.Add(Me.DTPKontoAlleBis)
		Me.Controls.Add(Me.DTPKontoAlleVon)
		Me.Controls.Add(Me.ListViewAnzeige)
		Me.Controls.Add(Me.LblKontoAnzUeb1)
		Me.Controls.Add(Me.MenuStrip2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(117, 157)
		Me.MinimizeBox = False
		Me.Name = "H5PKontoAnz"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "H5PKontoAnz   Kontoauszüge der Mieter anzeigen"
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
	Friend WithEvents DTPKontoAlleVon As System.Windows.Forms.DateTimePicker
	Friend WithEvents DTPKontoAlleBis As System.Windows.Forms.DateTimePicker
	Friend WithEvents LblKontoAnzUeb2 As System.Windows.Forms.Label
#End Region 
End Class
