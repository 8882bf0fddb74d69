<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PJourAnz
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents LblJourAnzUeb1 As System.Windows.Forms.Label
	Public WithEvents MnuJourAnzEnde As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblJourAnzUeb1 = New System.Windows.Forms.Label
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
		Me.MnuJourAnzEnde = New System.Windows.Forms.ToolStripMenuItem
		Me.DTPJourVon = New System.Windows.Forms.DateTimePicker
		Me.DTPJourBis = New System.Windows.Forms.DateTimePicker
		Me.ListViewAnzeige = New System.Windows.Forms.ListView
		Me.LblJourAnzZal = New System.Windows.Forms.Label
		Me.LblJourAnzUeb2 = New System.Windows.Forms.Label
		Me.MenuStrip2.SuspendLayout()
		Me.SuspendLayout()
		'
		'LblJourAnzUeb1
		'
		Me.LblJourAnzUeb1.BackColor = System.Drawing.Color.White
		Me.LblJourAnzUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblJourAnzUeb1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblJourAnzUeb1.ForeColor = System.Drawing.Color.Black
		Me.LblJourAnzUeb1.Location = New System.Drawing.Point(12, 54)
		Me.LblJourAnzUeb1.Name = "LblJourAnzUeb1"
		Me.LblJourAnzUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblJourAnzUeb1.Size = New System.Drawing.Size(705, 21)
		Me.LblJourAnzUeb1.TabIndex = 16
		Me.LblJourAnzUeb1.Text = "LblJourAnzUeb1"
		Me.LblJourAnzUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'MenuStrip2
		'
		Me.MenuStrip2.AutoSize = False
		Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourAnzEnde})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.Size = New System.Drawing.Size(737, 28)
		Me.MenuStrip2.TabIndex = 19
		'
		'MnuJourAnzEnde
		'
		Me.MnuJourAnzEnde.Name = "MnuJourAnzEnde"
		Me.MnuJourAnzEnde.Size = New System.Drawing.Size(54, 24)
		Me.MnuJourAnzEnde.Text = "Ende"
		'
		'DTPJourVon
		'
		Me.DTPJourVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPJourVon.Location = New System.Drawing.Point(373, 102)
		Me.DTPJourVon.Name = "DTPJourVon"
		Me.DTPJourVon.Size = New System.Drawing.Size(100, 25)
		Me.DTPJourVon.TabIndex = 1
		'
		'DTPJourBis
		'
		Me.DTPJourBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPJourBis.Location = New System.Drawing.Point(538, 100)
		Me.DTPJourBis.Name = "DTPJourBis"
		Me.DTPJourBis.Size = New System.Drawing.Size(109, 25)
		Me.DTPJourBis.TabIndex = 2
		'
		'ListViewAnzeige
		'
		Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewAnzeige.FullRowSelect = True
		Me.ListViewAnzeige.GridLines = True
		Me.ListViewAnzeige.HideSelection = False
		Me.ListViewAnzeige.Location = New System.Drawing.Point(15, 156)
		Me.ListViewAnzeige.Name = "ListViewAnzeige"
		Me.ListViewAnzeige.Size = New System.Drawing.Size(640, 73)
		Me.ListViewAnzeige.TabIndex = 4
		Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
		Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
		'
		'LblJourAnzZal
		'
		Me.LblJourAnzZal.BackColor = System.Drawing.Color.White
		Me.LblJourAnzZal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblJourAnzZal.ForeColor = System.Drawing.Color.Black
		Me.LblJourAnzZal.Location = New System.Drawing.Point(12, 263)
		Me.LblJourAnzZal.Name = "LblJourAnzZal"
		Me.LblJourAnzZal.Size = New System.Drawing.Size(111, 23)
		Me.LblJourAnzZal.TabIndex = 1045
		Me.LblJourAnzZal.Text = "Anzahl"
		Me.LblJourAnzZal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblJourAnzUeb2
		'
		Me.LblJourAnzUeb2.BackColor = System.Drawing.Color.White
		Me.LblJourAnzUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblJourAnzUeb2.ForeColor = System.Drawing.Color.Black
		Me.LblJourAnzUeb2.Location = New System.Drawing.Point(12, 75)
		Me.LblJourAnzUeb2.Name = "LblJourAnzUeb2"
		Me.LblJourAnzUeb2.Size = New System.Drawing.Size(705, 24)
		Me.LblJourAnzUeb2.TabIndex = 1046
		Me.LblJourAnzUeb2.Text = "LblJourAnzUeb2"
		Me.LblJourAnzUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'H5PJourAnz
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9!, 18!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(737, 518)
		Me.Controls.Add(Me.LblJourAnzUeb2)
		Me.Controls.Add(Me.LblJourAnzZal)
		Me.Controls.Add(Me.ListViewAnzeige)
		Me.Controls.Add(Me.DTPJourBis)
		Me.Controls.Add(Me.DTPJourVon)
		Me.Controls.Add(Me.LblJourAnzUeb1)
		Me.Controls.Add(Me.MenuStrip2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.SystemColors.WindowText
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(140, 187)
		Me.MinimizeBox = False
		Me.Name = "H5PJourAnz"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "H5PJourAnz - Journal, nur Anzeige"
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents DTPJourVon As System.Windows.Forms.DateTimePicker
	Friend WithEvents DTPJourBis As System.Windows.Forms.DateTimePicker
	Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents LblJourAnzZal As System.Windows.Forms.Label
    Friend WithEvents LblJourAnzUeb2 As System.Windows.Forms.Label
#End Region
End Class
