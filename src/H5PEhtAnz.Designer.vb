<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PEhtAnz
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
	Public WithEvents LstEhtAnzeige As System.Windows.Forms.ListBox
	Public WithEvents LblEhtAnzUeb1 As System.Windows.Forms.Label
	Public WithEvents MnuEhtAnzEnde As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LstEhtAnzeige = New System.Windows.Forms.ListBox
        Me.LblEhtAnzUeb1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MnuEhtAnzEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.LblEhtAnzUeb2 = New System.Windows.Forms.Label
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstEhtAnzeige
        '
        Me.LstEhtAnzeige.BackColor = System.Drawing.SystemColors.Window
        Me.LstEhtAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstEhtAnzeige.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstEhtAnzeige.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstEhtAnzeige.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstEhtAnzeige.HorizontalScrollbar = True
        Me.LstEhtAnzeige.ItemHeight = 20
        Me.LstEhtAnzeige.Location = New System.Drawing.Point(16, 102)
        Me.LstEhtAnzeige.Name = "LstEhtAnzeige"
        Me.LstEhtAnzeige.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstEhtAnzeige.Size = New System.Drawing.Size(627, 282)
        Me.LstEhtAnzeige.TabIndex = 0
        '
        'LblEhtAnzUeb1
        '
        Me.LblEhtAnzUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEhtAnzUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEhtAnzUeb1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEhtAnzUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblEhtAnzUeb1.Location = New System.Drawing.Point(16, 50)
        Me.LblEhtAnzUeb1.Name = "LblEhtAnzUeb1"
        Me.LblEhtAnzUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEhtAnzUeb1.Size = New System.Drawing.Size(629, 22)
        Me.LblEhtAnzUeb1.TabIndex = 3
        Me.LblEhtAnzUeb1.Text = "LblEhtAnzUeb1"
        Me.LblEhtAnzUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.AutoSize = False
        Me.MainMenu1.Dock = System.Windows.Forms.DockStyle.None
        Me.MainMenu1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEhtAnzEnde})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.ShowItemToolTips = True
        Me.MainMenu1.Size = New System.Drawing.Size(697, 28)
        Me.MainMenu1.TabIndex = 4
        '
        'MnuEhtAnzEnde
        '
        Me.MnuEhtAnzEnde.Name = "MnuEhtAnzEnde"
        Me.MnuEhtAnzEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuEhtAnzEnde.Text = "Ende"
        '
        'LblEhtAnzUeb2
        '
        Me.LblEhtAnzUeb2.BackColor = System.Drawing.Color.White
        Me.LblEhtAnzUeb2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEhtAnzUeb2.Location = New System.Drawing.Point(12, 76)
        Me.LblEhtAnzUeb2.Name = "LblEhtAnzUeb2"
        Me.LblEhtAnzUeb2.Size = New System.Drawing.Size(633, 23)
        Me.LblEhtAnzUeb2.TabIndex = 5
        Me.LblEhtAnzUeb2.Text = "LblEhtAnzUeb2"
        Me.LblEhtAnzUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PEhtAnz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(697, 506)
        Me.Controls.Add(Me.LblEhtAnzUeb2)
        Me.Controls.Add(Me.LstEhtAnzeige)
        Me.Controls.Add(Me.LblEhtAnzUeb1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(205, 210)
        Me.MinimizeBox = False
        Me.Name = "H5PEhtAnz"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PEhtAnz  Einheiten-Stammdaten anzeigen"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblEhtAnzUeb2 As System.Windows.Forms.Label
#End Region 
End Class
