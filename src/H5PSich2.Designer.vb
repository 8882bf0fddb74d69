<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H5PSich2
#Region "Vom Windows Form Designer generierter Code "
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
	Public WithEvents LblSich2Ueb1 As System.Windows.Forms.Label
	Public WithEvents LblSich2EchtLw3 As System.Windows.Forms.Label
	Public WithEvents LblSich2EchtLw2 As System.Windows.Forms.Label
	Public WithEvents LblSich2EchtLw1 As System.Windows.Forms.Label
	Public WithEvents LblSich2SichLw As System.Windows.Forms.Label
	Public WithEvents MnuSich2Ende As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblSich2Ueb1 = New System.Windows.Forms.Label()
        Me.LblSich2EchtLw3 = New System.Windows.Forms.Label()
        Me.LblSich2EchtLw2 = New System.Windows.Forms.Label()
        Me.LblSich2EchtLw1 = New System.Windows.Forms.Label()
        Me.LblSich2SichLw = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuSich2StartMarkObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich2StartAlleObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich2Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblListViewSichDirHilfe = New System.Windows.Forms.Label()
        Me.LblSich2EchtLw3Hilfe = New System.Windows.Forms.Label()
        Me.LblSich2SichLwHilfe = New System.Windows.Forms.Label()
        Me.ListViewSichObjNr = New System.Windows.Forms.ListView()
        Me.ListViewEchtObjNr = New System.Windows.Forms.ListView()
        Me.ListViewSichLw = New System.Windows.Forms.ListView()
        Me.ListViewSichDir = New System.Windows.Forms.ListView()
        Me.LblSich2SichObj3 = New System.Windows.Forms.Label()
        Me.LblListViewSichDirLeer = New System.Windows.Forms.Label()
        Me.LblListViewSichObjNrLeer = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblSich2Ueb1
        '
        Me.LblSich2Ueb1.BackColor = System.Drawing.Color.White
        Me.LblSich2Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblSich2Ueb1.Location = New System.Drawing.Point(9, 29)
        Me.LblSich2Ueb1.Name = "LblSich2Ueb1"
        Me.LblSich2Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2Ueb1.Size = New System.Drawing.Size(681, 20)
        Me.LblSich2Ueb1.TabIndex = 13
        Me.LblSich2Ueb1.Text = "LblSich2Ueb1"
        Me.LblSich2Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSich2EchtLw3
        '
        Me.LblSich2EchtLw3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2EchtLw3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2EchtLw3.ForeColor = System.Drawing.Color.Black
        Me.LblSich2EchtLw3.Location = New System.Drawing.Point(505, 164)
        Me.LblSich2EchtLw3.Name = "LblSich2EchtLw3"
        Me.LblSich2EchtLw3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2EchtLw3.Size = New System.Drawing.Size(198, 26)
        Me.LblSich2EchtLw3.TabIndex = 9
        Me.LblSich2EchtLw3.Text = "LblSich2EchtLw3"
        Me.LblSich2EchtLw3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSich2EchtLw2
        '
        Me.LblSich2EchtLw2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2EchtLw2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2EchtLw2.ForeColor = System.Drawing.Color.Black
        Me.LblSich2EchtLw2.Location = New System.Drawing.Point(505, 120)
        Me.LblSich2EchtLw2.Name = "LblSich2EchtLw2"
        Me.LblSich2EchtLw2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2EchtLw2.Size = New System.Drawing.Size(211, 24)
        Me.LblSich2EchtLw2.TabIndex = 8
        Me.LblSich2EchtLw2.Text = "LblSich2EchtLw2"
        Me.LblSich2EchtLw2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSich2EchtLw1
        '
        Me.LblSich2EchtLw1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2EchtLw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2EchtLw1.ForeColor = System.Drawing.Color.Black
        Me.LblSich2EchtLw1.Location = New System.Drawing.Point(498, 84)
        Me.LblSich2EchtLw1.Name = "LblSich2EchtLw1"
        Me.LblSich2EchtLw1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2EchtLw1.Size = New System.Drawing.Size(211, 20)
        Me.LblSich2EchtLw1.TabIndex = 7
        Me.LblSich2EchtLw1.Text = "LblSich2EchtLw1   Original-Haus6-Verzeichnis:"
        Me.LblSich2EchtLw1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSich2SichLw
        '
        Me.LblSich2SichLw.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2SichLw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2SichLw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSich2SichLw.ForeColor = System.Drawing.Color.Black
        Me.LblSich2SichLw.Location = New System.Drawing.Point(9, 60)
        Me.LblSich2SichLw.Name = "LblSich2SichLw"
        Me.LblSich2SichLw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSich2SichLw.Size = New System.Drawing.Size(338, 44)
        Me.LblSich2SichLw.TabIndex = 4
        Me.LblSich2SichLw.Text = " Eingabe SIch"
        Me.LblSich2SichLw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSich2StartMarkObj, Me.MnuSich2StartAlleObj, Me.MnuSich2Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(733, 30)
        Me.MenuStrip2.TabIndex = 14
        '
        'MnuSich2StartMarkObj
        '
        Me.MnuSich2StartMarkObj.Name = "MnuSich2StartMarkObj"
        Me.MnuSich2StartMarkObj.Size = New System.Drawing.Size(336, 26)
        Me.MnuSich2StartMarkObj.Text = "Rücksicherung starten für die markierten Häuser"
        '
        'MnuSich2StartAlleObj
        '
        Me.MnuSich2StartAlleObj.Name = "MnuSich2StartAlleObj"
        Me.MnuSich2StartAlleObj.Size = New System.Drawing.Size(264, 26)
        Me.MnuSich2StartAlleObj.Text = "Rücksicherung starten für alle Häuser"
        '
        'MnuSich2Ende
        '
        Me.MnuSich2Ende.Name = "MnuSich2Ende"
        Me.MnuSich2Ende.Size = New System.Drawing.Size(58, 26)
        Me.MnuSich2Ende.Text = "Ende "
        '
        'LblListViewSichDirHilfe
        '
        Me.LblListViewSichDirHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewSichDirHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewSichDirHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewSichDirHilfe.Location = New System.Drawing.Point(334, 167)
        Me.LblListViewSichDirHilfe.Name = "LblListViewSichDirHilfe"
        Me.LblListViewSichDirHilfe.Size = New System.Drawing.Size(31, 20)
        Me.LblListViewSichDirHilfe.TabIndex = 15
        Me.LblListViewSichDirHilfe.Text = "?"
        Me.LblListViewSichDirHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSich2EchtLw3Hilfe
        '
        Me.LblSich2EchtLw3Hilfe.BackColor = System.Drawing.Color.White
        Me.LblSich2EchtLw3Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2EchtLw3Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSich2EchtLw3Hilfe.Location = New System.Drawing.Point(702, 162)
        Me.LblSich2EchtLw3Hilfe.Name = "LblSich2EchtLw3Hilfe"
        Me.LblSich2EchtLw3Hilfe.Size = New System.Drawing.Size(31, 25)
        Me.LblSich2EchtLw3Hilfe.TabIndex = 17
        Me.LblSich2EchtLw3Hilfe.Text = "?"
        Me.LblSich2EchtLw3Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSich2SichLwHilfe
        '
        Me.LblSich2SichLwHilfe.BackColor = System.Drawing.Color.White
        Me.LblSich2SichLwHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2SichLwHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSich2SichLwHilfe.Location = New System.Drawing.Point(350, 65)
        Me.LblSich2SichLwHilfe.Name = "LblSich2SichLwHilfe"
        Me.LblSich2SichLwHilfe.Size = New System.Drawing.Size(39, 25)
        Me.LblSich2SichLwHilfe.TabIndex = 18
        Me.LblSich2SichLwHilfe.Text = "?"
        Me.LblSich2SichLwHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewSichObjNr
        '
        Me.ListViewSichObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSichObjNr.FullRowSelect = True
        Me.ListViewSichObjNr.GridLines = True
        Me.ListViewSichObjNr.HideSelection = False
        Me.ListViewSichObjNr.Location = New System.Drawing.Point(9, 376)
        Me.ListViewSichObjNr.Name = "ListViewSichObjNr"
        Me.ListViewSichObjNr.Size = New System.Drawing.Size(331, 62)
        Me.ListViewSichObjNr.TabIndex = 22
        Me.ListViewSichObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewSichObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewEchtObjNr
        '
        Me.ListViewEchtObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEchtObjNr.GridLines = True
        Me.ListViewEchtObjNr.HideSelection = False
        Me.ListViewEchtObjNr.Location = New System.Drawing.Point(518, 210)
        Me.ListViewEchtObjNr.MultiSelect = False
        Me.ListViewEchtObjNr.Name = "ListViewEchtObjNr"
        Me.ListViewEchtObjNr.Size = New System.Drawing.Size(191, 162)
        Me.ListViewEchtObjNr.TabIndex = 23
        Me.ListViewEchtObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEchtObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewSichLw
        '
        Me.ListViewSichLw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSichLw.FullRowSelect = True
        Me.ListViewSichLw.GridLines = True
        Me.ListViewSichLw.HideSelection = False
        Me.ListViewSichLw.Location = New System.Drawing.Point(5, 108)
        Me.ListViewSichLw.MultiSelect = False
        Me.ListViewSichLw.Name = "ListViewSichLw"
        Me.ListViewSichLw.Size = New System.Drawing.Size(338, 36)
        Me.ListViewSichLw.TabIndex = 24
        Me.ListViewSichLw.UseCompatibleStateImageBehavior = False
        Me.ListViewSichLw.View = System.Windows.Forms.View.Details
        '
        'ListViewSichDir
        '
        Me.ListViewSichDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewSichDir.FullRowSelect = True
        Me.ListViewSichDir.GridLines = True
        Me.ListViewSichDir.HideSelection = False
        Me.ListViewSichDir.Location = New System.Drawing.Point(0, 162)
        Me.ListViewSichDir.MultiSelect = False
        Me.ListViewSichDir.Name = "ListViewSichDir"
        Me.ListViewSichDir.Size = New System.Drawing.Size(328, 102)
        Me.ListViewSichDir.TabIndex = 25
        Me.ListViewSichDir.UseCompatibleStateImageBehavior = False
        Me.ListViewSichDir.View = System.Windows.Forms.View.Details
        '
        'LblSich2SichObj3
        '
        Me.LblSich2SichObj3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSich2SichObj3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSich2SichObj3.Location = New System.Drawing.Point(12, 344)
        Me.LblSich2SichObj3.Name = "LblSich2SichObj3"
        Me.LblSich2SichObj3.Size = New System.Drawing.Size(328, 28)
        Me.LblSich2SichObj3.TabIndex = 26
        Me.LblSich2SichObj3.Text = "LblSich2SichObj3"
        '
        'LblListViewSichDirLeer
        '
        Me.LblListViewSichDirLeer.AutoSize = True
        Me.LblListViewSichDirLeer.BackColor = System.Drawing.Color.White
        Me.LblListViewSichDirLeer.Location = New System.Drawing.Point(334, 196)
        Me.LblListViewSichDirLeer.Name = "LblListViewSichDirLeer"
        Me.LblListViewSichDirLeer.Size = New System.Drawing.Size(178, 19)
        Me.LblListViewSichDirLeer.TabIndex = 27
        Me.LblListViewSichDirLeer.Text = "LblListViewSichDirLeer"
        Me.LblListViewSichDirLeer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewSichObjNrLeer
        '
        Me.LblListViewSichObjNrLeer.AutoSize = True
        Me.LblListViewSichObjNrLeer.BackColor = System.Drawing.Color.White
        Me.LblListViewSichObjNrLeer.Location = New System.Drawing.Point(346, 385)
        Me.LblListViewSichObjNrLeer.Name = "LblListViewSichObjNrLeer"
        Me.LblListViewSichObjNrLeer.Size = New System.Drawing.Size(197, 19)
        Me.LblListViewSichObjNrLeer.TabIndex = 28
        Me.LblListViewSichObjNrLeer.Text = "LblListViewSichObjNrLeer"
        Me.LblListViewSichObjNrLeer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PSich2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(790, 557)
        Me.Controls.Add(Me.LblListViewSichObjNrLeer)
        Me.Controls.Add(Me.LblListViewSichDirLeer)
        Me.Controls.Add(Me.LblSich2SichObj3)
        Me.Controls.Add(Me.ListViewSichDir)
        Me.Controls.Add(Me.ListViewSichLw)
        Me.Controls.Add(Me.ListViewEchtObjNr)
        Me.Controls.Add(Me.ListViewSichObjNr)
        Me.Controls.Add(Me.LblSich2SichLwHilfe)
        Me.Controls.Add(Me.LblSich2EchtLw3Hilfe)
        Me.Controls.Add(Me.LblListViewSichDirHilfe)
        Me.Controls.Add(Me.LblSich2Ueb1)
        Me.Controls.Add(Me.LblSich2EchtLw3)
        Me.Controls.Add(Me.LblSich2EchtLw2)
        Me.Controls.Add(Me.LblSich2EchtLw1)
        Me.Controls.Add(Me.LblSich2SichLw)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(161, 164)
        Me.MinimizeBox = False
        Me.Name = "H5PSich2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSich2  Rücksicherung"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
	Friend WithEvents LblListViewSichDirHilfe As System.Windows.Forms.Label
	Friend WithEvents LblSich2EchtLw3Hilfe As System.Windows.Forms.Label
	Friend WithEvents LblSich2SichLwHilfe As System.Windows.Forms.Label
	Friend WithEvents ListViewSichObjNr As System.Windows.Forms.ListView
	Friend WithEvents ListViewEchtObjNr As System.Windows.Forms.ListView
	Friend WithEvents ListViewSichLw As System.Windows.Forms.ListView
	Friend WithEvents ListViewSichDir As System.Windows.Forms.ListView
    Friend WithEvents LblSich2SichObj3 As System.Windows.Forms.Label
    Friend WithEvents MnuSich2StartMarkObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich2StartAlleObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblListViewSichDirLeer As System.Windows.Forms.Label
    Friend WithEvents LblListViewSichObjNrLeer As System.Windows.Forms.Label
#End Region
End Class
