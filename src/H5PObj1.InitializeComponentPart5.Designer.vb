Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PObj1))
        '
        'DTPObj1Tab4Termi06
        '
        Me.DTPObj1Tab4Termi06.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab4Termi06.Location = New System.Drawing.Point(508, 215)
        Me.DTPObj1Tab4Termi06.Name = "DTPObj1Tab4Termi06"
        Me.DTPObj1Tab4Termi06.ShowCheckBox = True
        Me.DTPObj1Tab4Termi06.Size = New System.Drawing.Size(112, 26)
        Me.DTPObj1Tab4Termi06.TabIndex = 58
        '
        'DTPObj1Tab4Termi05
        '
        Me.DTPObj1Tab4Termi05.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab4Termi05.Location = New System.Drawing.Point(508, 189)
        Me.DTPObj1Tab4Termi05.Name = "DTPObj1Tab4Termi05"
        Me.DTPObj1Tab4Termi05.ShowCheckBox = True
        Me.DTPObj1Tab4Termi05.Size = New System.Drawing.Size(112, 26)
        Me.DTPObj1Tab4Termi05.TabIndex = 55
        '
        'DTPObj1Tab4Termi04
        '
        Me.DTPObj1Tab4Termi04.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab4Termi04.Location = New System.Drawing.Point(508, 164)
        Me.DTPObj1Tab4Termi04.Name = "DTPObj1Tab4Termi04"
        Me.DTPObj1Tab4Termi04.ShowCheckBox = True
        Me.DTPObj1Tab4Termi04.Size = New System.Drawing.Size(112, 26)
        Me.DTPObj1Tab4Termi04.TabIndex = 52
        '
        'TxtObj1Tab4Bem16
        '
        Me.TxtObj1Tab4Bem16.AcceptsReturn = True
        Me.TxtObj1Tab4Bem16.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem16.Location = New System.Drawing.Point(150, 492)
        Me.TxtObj1Tab4Bem16.MaxLength = 51
        Me.TxtObj1Tab4Bem16.Name = "TxtObj1Tab4Bem16"
        Me.TxtObj1Tab4Bem16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem16.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem16.TabIndex = 87
        '
        'TxtObj1Tab4Bem15
        '
        Me.TxtObj1Tab4Bem15.AcceptsReturn = True
        Me.TxtObj1Tab4Bem15.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem15.Location = New System.Drawing.Point(150, 470)
        Me.TxtObj1Tab4Bem15.MaxLength = 51
        Me.TxtObj1Tab4Bem15.Name = "TxtObj1Tab4Bem15"
        Me.TxtObj1Tab4Bem15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem15.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem15.TabIndex = 84
        '
        'TxtObj1Tab4Bem14
        '
        Me.TxtObj1Tab4Bem14.AcceptsReturn = True
        Me.TxtObj1Tab4Bem14.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem14.Location = New System.Drawing.Point(151, 449)
        Me.TxtObj1Tab4Bem14.MaxLength = 51
        Me.TxtObj1Tab4Bem14.Name = "TxtObj1Tab4Bem14"
        Me.TxtObj1Tab4Bem14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem14.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem14.TabIndex = 81
        '
        'TxtObj1Tab4Bem13
        '
        Me.TxtObj1Tab4Bem13.AcceptsReturn = True
        Me.TxtObj1Tab4Bem13.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem13.Location = New System.Drawing.Point(151, 427)
        Me.TxtObj1Tab4Bem13.MaxLength = 51
        Me.TxtObj1Tab4Bem13.Name = "TxtObj1Tab4Bem13"
        Me.TxtObj1Tab4Bem13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem13.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem13.TabIndex = 78
        '
        'TxtObj1Tab4Bem12
        '
        Me.TxtObj1Tab4Bem12.AcceptsReturn = True
        Me.TxtObj1Tab4Bem12.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem12.Location = New System.Drawing.Point(151, 400)
        Me.TxtObj1Tab4Bem12.MaxLength = 51
        Me.TxtObj1Tab4Bem12.Name = "TxtObj1Tab4Bem12"
        Me.TxtObj1Tab4Bem12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem12.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem12.TabIndex = 75
        '
        'TxtObj1Tab4Bem11
        '
        Me.TxtObj1Tab4Bem11.AcceptsReturn = True
        Me.TxtObj1Tab4Bem11.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem11.Location = New System.Drawing.Point(151, 370)
        Me.TxtObj1Tab4Bem11.MaxLength = 51
        Me.TxtObj1Tab4Bem11.Name = "TxtObj1Tab4Bem11"
        Me.TxtObj1Tab4Bem11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem11.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem11.TabIndex = 72
        '
        'TxtObj1Tab4Bem10
        '
        Me.TxtObj1Tab4Bem10.AcceptsReturn = True
        Me.TxtObj1Tab4Bem10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem10.Location = New System.Drawing.Point(154, 340)
        Me.TxtObj1Tab4Bem10.MaxLength = 51
        Me.TxtObj1Tab4Bem10.Name = "TxtObj1Tab4Bem10"
        Me.TxtObj1Tab4Bem10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem10.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem10.TabIndex = 69
        '
        'TxtObj1Tab4Bem09
        '
        Me.TxtObj1Tab4Bem09.AcceptsReturn = True
        Me.TxtObj1Tab4Bem09.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem09.Location = New System.Drawing.Point(155, 310)
        Me.TxtObj1Tab4Bem09.MaxLength = 51
        Me.TxtObj1Tab4Bem09.Name = "TxtObj1Tab4Bem09"
        Me.TxtObj1Tab4Bem09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem09.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem09.TabIndex = 66
        '
        'TxtObj1Tab4Bem08
        '
        Me.TxtObj1Tab4Bem08.AcceptsReturn = True
        Me.TxtObj1Tab4Bem08.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem08.Location = New System.Drawing.Point(155, 280)
        Me.TxtObj1Tab4Bem08.MaxLength = 51
        Me.TxtObj1Tab4Bem08.Name = "TxtObj1Tab4Bem08"
        Me.TxtObj1Tab4Bem08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem08.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem08.TabIndex = 63
        '
        'TxtObj1Tab4Bem07
        '
        Me.TxtObj1Tab4Bem07.AcceptsReturn = True
        Me.TxtObj1Tab4Bem07.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem07.Location = New System.Drawing.Point(155, 249)
        Me.TxtObj1Tab4Bem07.MaxLength = 51
        Me.TxtObj1Tab4Bem07.Name = "TxtObj1Tab4Bem07"
        Me.TxtObj1Tab4Bem07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem07.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem07.TabIndex = 60
        '
        'TxtObj1Tab4Bem06
        '
        Me.TxtObj1Tab4Bem06.AcceptsReturn = True
        Me.TxtObj1Tab4Bem06.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem06.Location = New System.Drawing.Point(155, 219)
        Me.TxtObj1Tab4Bem06.MaxLength = 51
        Me.TxtObj1Tab4Bem06.Name = "TxtObj1Tab4Bem06"
        Me.TxtObj1Tab4Bem06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem06.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem06.TabIndex = 57
        '
        'TxtObj1Tab4Bem05
        '
        Me.TxtObj1Tab4Bem05.AcceptsReturn = True
        Me.TxtObj1Tab4Bem05.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem05.Location = New System.Drawing.Point(154, 189)
        Me.TxtObj1Tab4Bem05.MaxLength = 51
        Me.TxtObj1Tab4Bem05.Name = "TxtObj1Tab4Bem05"
        Me.TxtObj1Tab4Bem05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem05.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem05.TabIndex = 54
        '
        'TxtObj1Tab4Bem04
        '
        Me.TxtObj1Tab4Bem04.AcceptsReturn = True
        Me.TxtObj1Tab4Bem04.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem04.Location = New System.Drawing.Point(155, 168)
        Me.TxtObj1Tab4Bem04.MaxLength = 51
        Me.TxtObj1Tab4Bem04.Name = "TxtObj1Tab4Bem04"
        Me.TxtObj1Tab4Bem04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem04.Size = New System.Drawing.Size(346, 26)
        Me.TxtObj1Tab4Bem04.TabIndex = 51
        '
        'DTPObj1Tab4Termi03
        '
        Me.DTPObj1Tab4Termi03.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab4Termi03.Location = New System.Drawing.Point(508, 137)
        Me.DTPObj1Tab4Termi03.Name = "DTPObj1Tab4Termi03"
        Me.DTPObj1Tab4Termi03.ShowCheckBox = True
        Me.DTPObj1Tab4Termi03.Size = New System.Drawing.Size(120, 26)
        Me.DTPObj1Tab4Termi03.TabIndex = 49
        '
        'TxtObj1Tab4Bem03
        '
        Me.TxtObj1Tab4Bem03.AcceptsReturn = True
        Me.TxtObj1Tab4Bem03.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem03.Location = New System.Drawing.Point(155, 138)
        Me.TxtObj1Tab4Bem03.MaxLength = 51
        Me.TxtObj1Tab4Bem03.Name = "TxtObj1Tab4Bem03"
        Me.TxtObj1Tab4Bem03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem03.Size = New System.Drawing.Size(345, 26)
        Me.TxtObj1Tab4Bem03.TabIndex = 48
        '
        'DTPObj1Tab4Termi02
        '
        Me.DTPObj1Tab4Termi02.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab4Termi02.Location = New System.Drawing.Point(514, 108)
        Me.DTPObj1Tab4Termi02.Name = "DTPObj1Tab4Termi02"
        Me.DTPObj1Tab4Termi02.ShowCheckBox = True
        Me.DTPObj1Tab4Termi02.Size = New System.Drawing.Size(117, 26)
        Me.DTPObj1Tab4Termi02.TabIndex = 46
        '
        'TxtObj1Tab4Bem02
        '
        Me.TxtObj1Tab4Bem02.AcceptsReturn = True
        Me.TxtObj1Tab4Bem02.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem02.Location = New System.Drawing.Point(154, 108)
        Me.TxtObj1Tab4Bem02.MaxLength = 51
        Me.TxtObj1Tab4Bem02.Name = "TxtObj1Tab4Bem02"
        Me.TxtObj1Tab4Bem02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem02.Size = New System.Drawing.Size(345, 26)
        Me.TxtObj1Tab4Bem02.TabIndex = 45
        '
        'DTPObj1Tab4Termi01
        '
        Me.DTPObj1Tab4Termi01.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab4Termi01.Location = New System.Drawing.Point(514, 76)
        Me.DTPObj1Tab4Termi01.Name = "DTPObj1Tab4Termi01"
        Me.DTPObj1Tab4Termi01.ShowCheckBox = True
        Me.DTPObj1Tab4Termi01.Size = New System.Drawing.Size(123, 26)
        Me.DTPObj1Tab4Termi01.TabIndex = 43
        '
        'TxtObj1Tab4Bem01
        '
        Me.TxtObj1Tab4Bem01.AcceptsReturn = True
        Me.TxtObj1Tab4Bem01.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab4Bem01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab4Bem01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab4Bem01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab4Bem01.Location = New System.Drawing.Point(155, 80)
        Me.TxtObj1Tab4Bem01.MaxLength = 51
        Me.TxtObj1Tab4Bem01.Name = "TxtObj1Tab4Bem01"
        Me.TxtObj1Tab4Bem01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab4Bem01.Size = New System.Drawing.Size(345, 26)
        Me.TxtObj1Tab4Bem01.TabIndex = 42
        '
        'LblObj1SpEnde
        '
        Me.LblObj1SpEnde.BackColor = System.Drawing.Color.White
        Me.LblObj1SpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1SpEnde.Location = New System.Drawing.Point(427, 653)
        Me.LblObj1SpEnde.Name = "LblObj1SpEnde"
        Me.LblObj1SpEnde.Size = New System.Drawing.Size(116, 22)
        Me.LblObj1SpEnde.TabIndex = 55
        Me.LblObj1SpEnde.Text = "gespeichert"
        Me.LblObj1SpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(27, 55)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(715, 19)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'LblListViewObjNrHilfe
        '
        Me.LblListViewObjNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewObjNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewObjNrHilfe.Location = New System.Drawing.Point(766, 55)
        Me.LblListViewObjNrHilfe.Name = "LblListViewObjNrHilfe"
        Me.LblListViewObjNrHilfe.Size = New System.Drawing.Size(27, 19)
        Me.LblListViewObjNrHilfe.TabIndex = 601
        Me.LblListViewObjNrHilfe.Text = "?"
        Me.LblListViewObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonObj1Abbruch
        '
        Me.ButtonObj1Abbruch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonObj1Abbruch.Location = New System.Drawing.Point(164, 653)
        Me.ButtonObj1Abbruch.Name = "ButtonObj1Abbruch"
        Me.ButtonObj1Abbruch.Size = New System.Drawing.Size(134, 22)
        Me.ButtonObj1Abbruch.TabIndex = 602
        Me.ButtonObj1Abbruch.Text = "Abbruch"
        Me.ButtonObj1Abbruch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonObj1Abbruch.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PObj1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(958, 695)
        Me.Controls.Add(Me.ButtonObj1Abbruch)
        Me.Controls.Add(Me.LblListViewObjNrHilfe)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblObj1SpEnde)
        Me.Controls.Add(Me.ButtonObj1Sp)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(115, 61)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PObj1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PObj1 Stammdaten Haus"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.PanelObj1Tab0EM.ResumeLayout(False)
        Me.PanelObj1Tab0EM.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
