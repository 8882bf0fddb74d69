<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PSich1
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
	Public WithEvents LblSich1Ueb1 As System.Windows.Forms.Label
	Public WithEvents LblSich1SichObj2 As System.Windows.Forms.Label
	Public WithEvents LblSich1EchtLw2 As System.Windows.Forms.Label
	Public WithEvents LblSich1EchtLw1 As System.Windows.Forms.Label
	Public WithEvents LblSich1SichObj1 As System.Windows.Forms.Label
	Public WithEvents LblSich1SichLw1 As System.Windows.Forms.Label
	Public WithEvents MnuSich1Ende As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LblSich1Ueb1 = New System.Windows.Forms.Label
		Me.LblSich1SichObj2 = New System.Windows.Forms.Label
		Me.LblSich1EchtLw2 = New System.Windows.Forms.Label
		Me.LblSich1EchtLw1 = New System.Windows.Forms.Label
		Me.LblSich1SichObj1 = New System.Windows.Forms.Label
		Me.LblSich1SichLw1 = New System.Windows.Forms.Label
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
		Me.MnuSich1StartMarkObj = New System.Windows.Forms.ToolStripMenuItem
		Me.MnuSich1StartAlleObj = New System.Windows.Forms.ToolStripMenuItem
		Me.MnuSich1Ende = New System.Windows.Forms.ToolStripMenuItem
		Me.LblSich1SichObj1Hilfe = New System.Windows.Forms.Label
		Me.LblSich1SichLw1Hilfe = New System.Windows.Forms.Label
		Me.ListViewEchtObjNr = New System.Windows.Forms.ListView
		Me.ListViewSichObjNr = New System.Windows.Forms.ListView
		Me.ListViewSichLw = New System.Windows.Forms.ListView
		Me.LblSich1EchtLw1Hilfe = New System.Windows.Forms.Label
		Me.LblSich1EchtLw2Hilfe = New System.Windows.Forms.Label
		Me.MenuStrip2.SuspendLayout()
		Me.SuspendLayout()
		'
		'LblSich1Ueb1
		'
		Me.LblSich1Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1Ueb1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1Ueb1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1Ueb1.Location = New System.Drawing.Point(12, 37)
		Me.LblSich1Ueb1.Name = "LblSich1Ueb1"
		Me.LblSich1Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1Ueb1.Size = New System.Drawing.Size(697, 24)
		Me.LblSich1Ueb1.TabIndex = 14
		Me.LblSich1Ueb1.Text = "LblSich1Ueb1"
		Me.LblSich1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblSich1SichObj2
		'
		Me.LblSich1SichObj2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1SichObj2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichObj2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1SichObj2.ForeColor = System.Drawing.Color.Black
		Me.LblSich1SichObj2.Location = New System.Drawing.Point(373, 231)
		Me.LblSich1SichObj2.Name = "LblSich1SichObj2"
		Me.LblSich1SichObj2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1SichObj2.Size = New System.Drawing.Size(236, 20)
		Me.LblSich1SichObj2.TabIndex = 12
		Me.LblSich1SichObj2.Text = "LblSich1SichObj2"
		'
		'LblSich1EchtLw2
		'
		Me.LblSich1EchtLw2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1EchtLw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1EchtLw2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1EchtLw2.ForeColor = System.Drawing.Color.Black
		Me.LblSich1EchtLw2.Location = New System.Drawing.Point(12, 124)
		Me.LblSich1EchtLw2.Name = "LblSich1EchtLw2"
		Me.LblSich1EchtLw2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1EchtLw2.Size = New System.Drawing.Size(290, 28)
		Me.LblSich1EchtLw2.TabIndex = 10
		Me.LblSich1EchtLw2.Text = "LblSich1EchtLw2"
		'
		'LblSich1EchtLw1
		'
		Me.LblSich1EchtLw1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1EchtLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1EchtLw1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1EchtLw1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1EchtLw1.Location = New System.Drawing.Point(8, 69)
		Me.LblSich1EchtLw1.Name = "LblSich1EchtLw1"
		Me.LblSich1EchtLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1EchtLw1.Size = New System.Drawing.Size(290, 24)
		Me.LblSich1EchtLw1.TabIndex = 7
		Me.LblSich1EchtLw1.Text = "LblSich1EchtLw1 "
		'
		'LblSich1SichObj1
		'
		Me.LblSich1SichObj1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1SichObj1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichObj1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1SichObj1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1SichObj1.Location = New System.Drawing.Point(373, 211)
		Me.LblSich1SichObj1.Name = "LblSich1SichObj1"
		Me.LblSich1SichObj1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1SichObj1.Size = New System.Drawing.Size(236, 20)
		Me.LblSich1SichObj1.TabIndex = 6
		Me.LblSich1SichObj1.Text = "LblSich1SichObj1"
		'
		'LblSich1SichLw1
		'
		Me.LblSich1SichLw1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblSich1SichLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichLw1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSich1SichLw1.ForeColor = System.Drawing.Color.Black
		Me.LblSich1SichLw1.Location = New System.Drawing.Point(374, 69)
		Me.LblSich1SichLw1.Name = "LblSich1SichLw1"
		Me.LblSich1SichLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSich1SichLw1.Size = New System.Drawing.Size(276, 37)
		Me.LblSich1SichLw1.TabIndex = 4
		Me.LblSich1SichLw1.Text = "LblSich1SichLw1"
		'
		'MenuStrip2
		'
		Me.MenuStrip2.AutoSize = False
		Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSich1StartMarkObj, Me.MnuSich1StartAlleObj, Me.MnuSich1Ende})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.ShowItemToolTips = True
		Me.MenuStrip2.Size = New System.Drawing.Size(827, 30)
		Me.MenuStrip2.TabIndex = 15
		'
		'MnuSich1StartMarkObj
		'
		Me.MnuSich1StartMarkObj.Name = "MnuSich1StartMarkObj"
		Me.MnuSich1StartMarkObj.Size = New System.Drawing.Size(307, 26)
		Me.MnuSich1StartMarkObj.Text = "Sicherung starten für die markierten Häuser"
		'
		'MnuSich1StartAlleObj
		'
		Me.MnuSich1StartAlleObj.Name = "MnuSich1StartAlleObj"
		Me.MnuSich1StartAlleObj.Size = New System.Drawing.Size(235, 26)
		Me.MnuSich1StartAlleObj.Text = "Sicherung starten für alle Häuser"
		'
		'MnuSich1Ende
		'
		Me.MnuSich1Ende.Name = "MnuSich1Ende"
		Me.MnuSich1Ende.Size = New System.Drawing.Size(54, 26)
		Me.MnuSich1Ende.Text = "Ende"
		'
		'LblSich1SichObj1Hilfe
		'
		Me.LblSich1SichObj1Hilfe.BackColor = System.Drawing.Color.White
		Me.LblSich1SichObj1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichObj1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblSich1SichObj1Hilfe.Location = New System.Drawing.Point(636, 212)
		Me.LblSich1SichObj1Hilfe.Name = "LblSich1SichObj1Hilfe"
		Me.LblSich1SichObj1Hilfe.Size = New System.Drawing.Size(39, 19)
		Me.LblSich1SichObj1Hilfe.TabIndex = 18
		Me.LblSich1SichObj1Hilfe.Text = "?"
		Me.LblSich1SichObj1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblSich1SichLw1Hilfe
		'
		Me.LblSich1SichLw1Hilfe.BackColor = System.Drawing.Color.White
		Me.LblSich1SichLw1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1SichLw1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblSich1SichLw1Hilfe.Location = New System.Drawing.Point(656, 65)
		Me.LblSich1SichLw1Hilfe.Name = "LblSich1SichLw1Hilfe"
		Me.LblSich1SichLw1Hilfe.Size = New System.Drawing.Size(39, 23)
		Me.LblSich1SichLw1Hilfe.TabIndex = 19
		Me.LblSich1SichLw1Hilfe.Text = "?"
		Me.LblSich1SichLw1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ListViewEchtObjNr
		'
		Me.ListViewEchtObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewEchtObjNr.ForeColor = System.Drawing.Color.Black
		Me.ListViewEchtObjNr.FullRowSelect = True
		Me.ListViewEchtObjNr.GridLines = True
		Me.ListViewEchtObjNr.HideSelection = False
		Me.ListViewEchtObjNr.Location = New System.Drawing.Point(12, 211)
		Me.ListViewEchtObjNr.Name = "ListViewEchtObjNr"
		Me.ListViewEchtObjNr.Size = New System.Drawing.Size(290, 102)
		Me.ListViewEchtObjNr.TabIndex = 5
		Me.ListViewEchtObjNr.UseCompatibleStateImageBehavior = False
		Me.ListViewEchtObjNr.View = System.Windows.Forms.View.Details
		'
		'ListViewSichObjNr
		'
		Me.ListViewSichObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewSichObjNr.GridLines = True
		Me.ListViewSichObjNr.HideSelection = False
		Me.ListViewSichObjNr.Location = New System.Drawing.Point(373, 254)
		Me.ListViewSichObjNr.MultiSelect = False
		Me.ListViewSichObjNr.Name = "ListViewSichObjNr"
		Me.ListViewSichObjNr.Size = New System.Drawing.Size(236, 46)
		Me.ListViewSichObjNr.TabIndex = 23
		Me.ListViewSichObjNr.UseCompatibleStateImageBehavior = False
		Me.ListViewSichObjNr.View = System.Windows.Forms.View.Details
		'
		'ListViewSichLw
		'
		Me.ListViewSichLw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewSichLw.FullRowSelect = True
		Me.ListViewSichLw.GridLines = True
		Me.ListViewSichLw.HideSelection = False
		Me.ListViewSichLw.Location = New System.Drawing.Point(376, 122)
		Me.ListViewSichLw.MultiSelect = False
		Me.ListViewSichLw.Name = "ListViewSichLw"
		Me.ListViewSichLw.Size = New System.Drawing.Size(274, 55)
		Me.ListViewSichLw.TabIndex = 24
		Me.ListViewSichLw.UseCompatibleStateImageBehavior = False
		Me.ListViewSichLw.View = System.Windows.Forms.View.Details
		'
		'LblSich1EchtLw1Hilfe
		'
		Me.LblSich1EchtLw1Hilfe.BackColor = System.Drawing.Color.White
		Me.LblSich1EchtLw1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1EchtLw1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblSich1EchtLw1Hilfe.ForeColor = System.Drawing.Color.Black
		Me.LblSich1EchtLw1Hilfe.Location = New System.Drawing.Point(304, 69)
		Me.LblSich1EchtLw1Hilfe.Name = "LblSich1EchtLw1Hilfe"
		Me.LblSich1EchtLw1Hilfe.Size = New System.Drawing.Size(23, 18)
		Me.LblSich1EchtLw1Hilfe.TabIndex = 25
		Me.LblSich1EchtLw1Hilfe.Text = "?"
		Me.LblSich1EchtLw1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblSich1EchtLw2Hilfe
		'
		Me.LblSich1EchtLw2Hilfe.BackColor = System.Drawing.Color.White
		Me.LblSich1EchtLw2Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSich1EchtLw2Hilfe.Location = New System.Drawing.Point(304, 122)
		Me.LblSich1EchtLw2Hilfe.Name = "LblSich1EchtLw2Hilfe"
		Me.LblSich1EchtLw2Hilfe.Size = New System.Drawing.Size(32, 25)
		Me.LblSich1EchtLw2Hilfe.TabIndex = 27
		Me.LblSich1EchtLw2Hilfe.Text = "?"
		Me.LblSich1EchtLw2Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'H5PSich1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(827, 470)
		Me.Controls.Add(Me.LblSich1EchtLw2Hilfe)
		Me.Controls.Add(Me.LblSich1EchtLw1Hilfe)
		Me.Controls.Add(Me.ListViewSichLw)
		Me.Controls.Add(Me.ListViewSichObjNr)
		Me.Controls.Add(Me.ListViewEchtObjNr)
		Me.Controls.Add(Me.LblSich1SichLw1Hilfe)
		Me.Controls.Add(Me.MenuStrip2)
		Me.Controls.Add(Me.LblSich1SichObj1Hilfe)
		Me.Controls.Add(Me.LblSich1Ueb1)
		Me.Controls.Add(Me.LblSich1SichObj2)
		Me.Controls.Add(Me.LblSich1EchtLw2)
		Me.Controls.Add(Me.LblSich1EchtLw1)
		Me.Controls.Add(Me.LblSich1SichObj1)
		Me.Controls.Add(Me.LblSich1SichLw1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(196, 230)
		Me.MinimizeBox = False
		Me.Name = "H5PSich1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "H5PSich1  Sicherung"
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents LblSich1SichObj1Hilfe As System.Windows.Forms.Label
	Friend WithEvents LblSich1SichLw1Hilfe As System.Windows.Forms.Label
	Friend WithEvents ListViewEchtObjNr As System.Windows.Forms.ListView
	Friend WithEvents ListViewSichObjNr As System.Windows.Forms.ListView
	Friend WithEvents ListViewSichLw As System.Windows.Forms.ListView
	Friend WithEvents MnuSich1StartMarkObj As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuSich1StartAlleObj As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents LblSich1EchtLw1Hilfe As System.Windows.Forms.Label
	Friend WithEvents LblSich1EchtLw2Hilfe As System.Windows.Forms.Label
#End Region
End Class
