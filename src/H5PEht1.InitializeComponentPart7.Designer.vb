Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PEht1))
        '
        'LblEht1Tab4ObjSuZus1
        '
        Me.LblEht1Tab4ObjSuZus1.TabIndex = 303
        Me.LblEht1Tab4ObjSuZus1.Text = "ObjSuZus1"
        Me.LblEht1Tab4ObjSuZus1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus7
        '
        Me.LblEht1Tab4Zus7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus7.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Zus7.Location = New System.Drawing.Point(51, 308)
        Me.LblEht1Tab4Zus7.Name = "LblEht1Tab4Zus7"
        Me.LblEht1Tab4Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus7.Size = New System.Drawing.Size(111, 19)
        Me.LblEht1Tab4Zus7.TabIndex = 295
        Me.LblEht1Tab4Zus7.Text = "Zusatz 7"
        Me.LblEht1Tab4Zus7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus6
        '
        Me.LblEht1Tab4Zus6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus6.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Zus6.Location = New System.Drawing.Point(46, 278)
        Me.LblEht1Tab4Zus6.Name = "LblEht1Tab4Zus6"
        Me.LblEht1Tab4Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus6.Size = New System.Drawing.Size(118, 21)
        Me.LblEht1Tab4Zus6.TabIndex = 294
        Me.LblEht1Tab4Zus6.Text = "Zusatz 6"
        Me.LblEht1Tab4Zus6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus5
        '
        Me.LblEht1Tab4Zus5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus5.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Zus5.Location = New System.Drawing.Point(41, 248)
        Me.LblEht1Tab4Zus5.Name = "LblEht1Tab4Zus5"
        Me.LblEht1Tab4Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus5.Size = New System.Drawing.Size(121, 23)
        Me.LblEht1Tab4Zus5.TabIndex = 293
        Me.LblEht1Tab4Zus5.Text = "Zusatz 5"
        Me.LblEht1Tab4Zus5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus4
        '
        Me.LblEht1Tab4Zus4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus4.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Zus4.Location = New System.Drawing.Point(39, 214)
        Me.LblEht1Tab4Zus4.Name = "LblEht1Tab4Zus4"
        Me.LblEht1Tab4Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus4.Size = New System.Drawing.Size(123, 19)
        Me.LblEht1Tab4Zus4.TabIndex = 292
        Me.LblEht1Tab4Zus4.Text = "Zusatz 4"
        Me.LblEht1Tab4Zus4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus3
        '
        Me.LblEht1Tab4Zus3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus3.Location = New System.Drawing.Point(39, 178)
        Me.LblEht1Tab4Zus3.Name = "LblEht1Tab4Zus3"
        Me.LblEht1Tab4Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus3.Size = New System.Drawing.Size(123, 21)
        Me.LblEht1Tab4Zus3.TabIndex = 291
        Me.LblEht1Tab4Zus3.Text = "Zusatz 3"
        Me.LblEht1Tab4Zus3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus2
        '
        Me.LblEht1Tab4Zus2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus2.Location = New System.Drawing.Point(45, 145)
        Me.LblEht1Tab4Zus2.Name = "LblEht1Tab4Zus2"
        Me.LblEht1Tab4Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus2.Size = New System.Drawing.Size(117, 22)
        Me.LblEht1Tab4Zus2.TabIndex = 290
        Me.LblEht1Tab4Zus2.Text = "Zusatz 2"
        Me.LblEht1Tab4Zus2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Zus1
        '
        Me.LblEht1Tab4Zus1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Zus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Zus1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEht1Tab4Zus1.Location = New System.Drawing.Point(47, 116)
        Me.LblEht1Tab4Zus1.Name = "LblEht1Tab4Zus1"
        Me.LblEht1Tab4Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Zus1.Size = New System.Drawing.Size(115, 19)
        Me.LblEht1Tab4Zus1.TabIndex = 289
        Me.LblEht1Tab4Zus1.Text = "Zusatz 1"
        Me.LblEht1Tab4Zus1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab4Ueb2ObjSu
        '
        Me.LblEht1Tab4Ueb2ObjSu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Ueb2ObjSu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2ObjSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Ueb2ObjSu.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2ObjSu.Location = New System.Drawing.Point(332, 84)
        Me.LblEht1Tab4Ueb2ObjSu.Name = "LblEht1Tab4Ueb2ObjSu"
        Me.LblEht1Tab4Ueb2ObjSu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Ueb2ObjSu.Size = New System.Drawing.Size(182, 21)
        Me.LblEht1Tab4Ueb2ObjSu.TabIndex = 288
        Me.LblEht1Tab4Ueb2ObjSu.Text = "LblEht1Tab4Ueb2ObjSu"
        Me.LblEht1Tab4Ueb2ObjSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab4Ueb2Eht
        '
        Me.LblEht1Tab4Ueb2Eht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab4Ueb2Eht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab4Ueb2Eht.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab4Ueb2Eht.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab4Ueb2Eht.Location = New System.Drawing.Point(168, 82)
        Me.LblEht1Tab4Ueb2Eht.Name = "LblEht1Tab4Ueb2Eht"
        Me.LblEht1Tab4Ueb2Eht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab4Ueb2Eht.Size = New System.Drawing.Size(154, 21)
        Me.LblEht1Tab4Ueb2Eht.TabIndex = 287
        Me.LblEht1Tab4Ueb2Eht.Text = "Anteil der Wohnung"
        Me.LblEht1Tab4Ueb2Eht.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'LblEht1SpEnde
        '
        Me.LblEht1SpEnde.BackColor = System.Drawing.Color.White
        Me.LblEht1SpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1SpEnde.Location = New System.Drawing.Point(511, 642)
        Me.LblEht1SpEnde.Name = "LblEht1SpEnde"
        Me.LblEht1SpEnde.Size = New System.Drawing.Size(190, 27)
        Me.LblEht1SpEnde.TabIndex = 288
        Me.LblEht1SpEnde.Text = "gespeichert"
        Me.LblEht1SpEnde.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BackColor = System.Drawing.Color.White
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.ForeColor = System.Drawing.Color.Black
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(422, 70)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(396, 24)
        Me.ListViewEhtNr.TabIndex = 1
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(33, 70)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(359, 28)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ButtonEht1Abbruch
        '
        Me.ButtonEht1Abbruch.BackColor = System.Drawing.Color.White
        Me.ButtonEht1Abbruch.Location = New System.Drawing.Point(244, 634)
        Me.ButtonEht1Abbruch.Name = "ButtonEht1Abbruch"
        Me.ButtonEht1Abbruch.Size = New System.Drawing.Size(116, 23)
        Me.ButtonEht1Abbruch.TabIndex = 294
        Me.ButtonEht1Abbruch.Text = "Abbruch"
        Me.ButtonEht1Abbruch.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonEht1Abbruch.UseVisualStyleBackColor = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PEht1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1045, 678)
        Me.Controls.Add(Me.ButtonEht1Abbruch)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.LblEht1SpEnde)
        Me.Controls.Add(Me.ButtonEht1Sp)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(145, 143)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "H5PEht1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PEht1  Stammdaten:  Wohnungen "
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.PanelEht1Tab0LeerJN.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.PanelEht1Tab1MGewerbeMwStJN.ResumeLayout(False)
        Me.PanelEht1Tab1EGewerbeVStJN.ResumeLayout(False)
        Me.PanelEht1Tab1MahnJN.ResumeLayout(False)
        Me.PanelEht1Tab1LastAbrJN.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
