<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PTestdatenCopy
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	Private components As System.ComponentModel.IContainer
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
	Public WithEvents MnuTestdatenCopyEnde As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents LblTestdatenCopyUeb1 As System.Windows.Forms.Label
	Public WithEvents LblTestdatenCopyTestLw1 As System.Windows.Forms.Label
	Friend WithEvents LblTestdatenCopyTestLwHilfe As System.Windows.Forms.Label
	Friend WithEvents LblTestdatenCopyTestLw2 As System.Windows.Forms.Label
    Friend WithEvents ListViewTestdatenObjNr As System.Windows.Forms.ListView
    Public WithEvents LblTestdatenCopyEchtLw1 As System.Windows.Forms.Label
    Public WithEvents LblTestdatenCopyEchtLw2 As System.Windows.Forms.Label
    Public WithEvents LblTestdatenCopyEchtLw3 As System.Windows.Forms.Label
    Friend WithEvents LblTestdatenCopyEchtLw3Hilfe As System.Windows.Forms.Label
    Friend WithEvents ListViewEchtObjNr As System.Windows.Forms.ListView
    Friend WithEvents ButtonTestdatenCopyStart As System.Windows.Forms.Button
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTestdatenCopyEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblTestdatenCopyUeb1 = New System.Windows.Forms.Label()
        Me.LblTestdatenCopyTestLw1 = New System.Windows.Forms.Label()
        Me.LblTestdatenCopyTestLwHilfe = New System.Windows.Forms.Label()
        Me.LblTestdatenCopyTestLw2 = New System.Windows.Forms.Label()
        Me.ListViewTestdatenObjNr = New System.Windows.Forms.ListView()
        Me.LblTestdatenCopyEchtLw1 = New System.Windows.Forms.Label()
        Me.LblTestdatenCopyEchtLw2 = New System.Windows.Forms.Label()
        Me.LblTestdatenCopyEchtLw3 = New System.Windows.Forms.Label()
        Me.LblTestdatenCopyEchtLw3Hilfe = New System.Windows.Forms.Label()
        Me.ListViewEchtObjNr = New System.Windows.Forms.ListView()
        Me.ButtonTestdatenCopyStart = New System.Windows.Forms.Button()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsicht, Me.MnuTestdatenCopyEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(9, 9)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(733, 28)
        Me.MenuStrip2.TabIndex = 15
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
        Me.MnuAnsicht.Text = "Ansicht"
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MnuTestdatenCopyEnde
        '
        Me.MnuTestdatenCopyEnde.Name = "MnuTestdatenCopyEnde"
        Me.MnuTestdatenCopyEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuTestdatenCopyEnde.Text = "Ende"
        '
        'LblTestdatenCopyUeb1
        '
        Me.LblTestdatenCopyUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTestdatenCopyUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTestdatenCopyUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblTestdatenCopyUeb1.Location = New System.Drawing.Point(21, 37)
        Me.LblTestdatenCopyUeb1.Name = "LblTestdatenCopyUeb1"
        Me.LblTestdatenCopyUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTestdatenCopyUeb1.Size = New System.Drawing.Size(681, 28)
        Me.LblTestdatenCopyUeb1.TabIndex = 16
        Me.LblTestdatenCopyUeb1.Text = "LblTestdatenCopyUeb1"
        Me.LblTestdatenCopyUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTestdatenCopyTestLw1
        '
        Me.LblTestdatenCopyTestLw1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTestdatenCopyTestLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyTestLw1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTestdatenCopyTestLw1.ForeColor = System.Drawing.Color.Black
        Me.LblTestdatenCopyTestLw1.Location = New System.Drawing.Point(21, 75)
        Me.LblTestdatenCopyTestLw1.Name = "LblTestdatenCopyTestLw1"
        Me.LblTestdatenCopyTestLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTestdatenCopyTestLw1.Size = New System.Drawing.Size(323, 42)
        Me.LblTestdatenCopyTestLw1.TabIndex = 17
        Me.LblTestdatenCopyTestLw1.Text = "LblTestdatenCopyTestLw1"
        Me.LblTestdatenCopyTestLw1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestdatenCopyTestLwHilfe
        '
        Me.LblTestdatenCopyTestLwHilfe.BackColor = System.Drawing.Color.White
        Me.LblTestdatenCopyTestLwHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyTestLwHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestdatenCopyTestLwHilfe.Location = New System.Drawing.Point(350, 75)
        Me.LblTestdatenCopyTestLwHilfe.Name = "LblTestdatenCopyTestLwHilfe"
        Me.LblTestdatenCopyTestLwHilfe.Size = New System.Drawing.Size(39, 24)
        Me.LblTestdatenCopyTestLwHilfe.TabIndex = 19
        Me.LblTestdatenCopyTestLwHilfe.Text = "?"
        Me.LblTestdatenCopyTestLwHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTestdatenCopyTestLw2
        '
        Me.LblTestdatenCopyTestLw2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTestdatenCopyTestLw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyTestLw2.Location = New System.Drawing.Point(21, 129)
        Me.LblTestdatenCopyTestLw2.Name = "LblTestdatenCopyTestLw2"
        Me.LblTestdatenCopyTestLw2.Size = New System.Drawing.Size(323, 27)
        Me.LblTestdatenCopyTestLw2.TabIndex = 28
        Me.LblTestdatenCopyTestLw2.Text = "LblTestdatenCopyTestLw2" & vbCrLf
        Me.LblTestdatenCopyTestLw2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListViewTestdatenObjNr
        '
        Me.ListViewTestdatenObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewTestdatenObjNr.GridLines = True
        Me.ListViewTestdatenObjNr.HideSelection = False
        Me.ListViewTestdatenObjNr.Location = New System.Drawing.Point(21, 159)
        Me.ListViewTestdatenObjNr.MultiSelect = False
        Me.ListViewTestdatenObjNr.Name = "ListViewTestdatenObjNr"
        Me.ListViewTestdatenObjNr.Size = New System.Drawing.Size(323, 212)
        Me.ListViewTestdatenObjNr.TabIndex = 29
        Me.ListViewTestdatenObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewTestdatenObjNr.View = System.Windows.Forms.View.Details
        '
        'LblTestdatenCopyEchtLw1
        '
        Me.LblTestdatenCopyEchtLw1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTestdatenCopyEchtLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyEchtLw1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTestdatenCopyEchtLw1.ForeColor = System.Drawing.Color.Black
        Me.LblTestdatenCopyEchtLw1.Location = New System.Drawing.Point(511, 80)
        Me.LblTestdatenCopyEchtLw1.Name = "LblTestdatenCopyEchtLw1"
        Me.LblTestdatenCopyEchtLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTestdatenCopyEchtLw1.Size = New System.Drawing.Size(211, 19)
        Me.LblTestdatenCopyEchtLw1.TabIndex = 33
        Me.LblTestdatenCopyEchtLw1.Text = "LblTestdatenCopyEchtLw1  "
        Me.LblTestdatenCopyEchtLw1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestdatenCopyEchtLw2
        '
        Me.LblTestdatenCopyEchtLw2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTestdatenCopyEchtLw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyEchtLw2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTestdatenCopyEchtLw2.ForeColor = System.Drawing.Color.Black
        Me.LblTestdatenCopyEchtLw2.Location = New System.Drawing.Point(511, 107)
        Me.LblTestdatenCopyEchtLw2.Name = "LblTestdatenCopyEchtLw2"
        Me.LblTestdatenCopyEchtLw2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTestdatenCopyEchtLw2.Size = New System.Drawing.Size(211, 23)
        Me.LblTestdatenCopyEchtLw2.TabIndex = 34
        Me.LblTestdatenCopyEchtLw2.Text = "LblTestdatenCopyEchtLw2"
        Me.LblTestdatenCopyEchtLw2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestdatenCopyEchtLw3
        '
        Me.LblTestdatenCopyEchtLw3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblTestdatenCopyEchtLw3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyEchtLw3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTestdatenCopyEchtLw3.ForeColor = System.Drawing.Color.Black
        Me.LblTestdatenCopyEchtLw3.Location = New System.Drawing.Point(511, 138)
        Me.LblTestdatenCopyEchtLw3.Name = "LblTestdatenCopyEchtLw3"
        Me.LblTestdatenCopyEchtLw3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTestdatenCopyEchtLw3.Size = New System.Drawing.Size(210, 25)
        Me.LblTestdatenCopyEchtLw3.TabIndex = 35
        Me.LblTestdatenCopyEchtLw3.Text = "LblTestdatenCopyEchtLw3"
        Me.LblTestdatenCopyEchtLw3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTestdatenCopyEchtLw3Hilfe
        '
        Me.LblTestdatenCopyEchtLw3Hilfe.BackColor = System.Drawing.Color.White
        Me.LblTestdatenCopyEchtLw3Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestdatenCopyEchtLw3Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestdatenCopyEchtLw3Hilfe.Location = New System.Drawing.Point(727, 139)
        Me.LblTestdatenCopyEchtLw3Hilfe.Name = "LblTestdatenCopyEchtLw3Hilfe"
        Me.LblTestdatenCopyEchtLw3Hilfe.Size = New System.Drawing.Size(31, 24)
        Me.LblTestdatenCopyEchtLw3Hilfe.TabIndex = 36
        Me.LblTestdatenCopyEchtLw3Hilfe.Text = "?"
        Me.LblTestdatenCopyEchtLw3Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewEchtObjNr
        '
        Me.ListViewEchtObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEchtObjNr.GridLines = True
        Me.ListViewEchtObjNr.HideSelection = False
        Me.ListViewEchtObjNr.Location = New System.Drawing.Point(511, 178)
        Me.ListViewEchtObjNr.MultiSelect = False
        Me.ListViewEchtObjNr.Name = "ListViewEchtObjNr"
        Me.ListViewEchtObjNr.Size = New System.Drawing.Size(191, 154)
        Me.ListViewEchtObjNr.TabIndex = 37
        Me.ListViewEchtObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEchtObjNr.View = System.Windows.Forms.View.Details
        '
        'ButtonTestdatenCopyStart
        '
        Me.ButtonTestdatenCopyStart.BackColor = System.Drawing.Color.White
        Me.ButtonTestdatenCopyStart.Location = New System.Drawing.Point(21, 377)
        Me.ButtonTestdatenCopyStart.Name = "ButtonTestdatenCopyStart"
        Me.ButtonTestdatenCopyStart.Size = New System.Drawing.Size(304, 28)
        Me.ButtonTestdatenCopyStart.TabIndex = 38
        Me.ButtonTestdatenCopyStart.Text = "ButtonTestdatenCopyStart"
        Me.ButtonTestdatenCopyStart.UseVisualStyleBackColor = False
        '
        'H5PTestdatenCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 461)
        Me.Controls.Add(Me.ButtonTestdatenCopyStart)
        Me.Controls.Add(Me.ListViewEchtObjNr)
        Me.Controls.Add(Me.LblTestdatenCopyEchtLw3Hilfe)
        Me.Controls.Add(Me.LblTestdatenCopyEchtLw3)
        Me.Controls.Add(Me.LblTestdatenCopyEchtLw2)
        Me.Controls.Add(Me.LblTestdatenCopyEchtLw1)
        Me.Controls.Add(Me.ListViewTestdatenObjNr)
        Me.Controls.Add(Me.LblTestdatenCopyTestLw2)
        Me.Controls.Add(Me.LblTestdatenCopyTestLwHilfe)
        Me.Controls.Add(Me.LblTestdatenCopyTestLw1)
        Me.Controls.Add(Me.LblTestdatenCopyUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "H5PTestdatenCopy"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PTestdatenCopy  Übernahme der Daten aus der Testversion"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
