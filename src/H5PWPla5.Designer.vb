Partial Class H5PWPla5
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PWPla5))
        Me.ButtonWPla5Zurueck = New System.Windows.Forms.Button()
        Me.GroupWPla5IhrAnsprechDruJN = New System.Windows.Forms.GroupBox()
        Me.TxtWPla5IhrAnsprechZ3 = New System.Windows.Forms.TextBox()
        Me.TxtWPla5IhrAnsprechZ2 = New System.Windows.Forms.TextBox()
        Me.TxtWPla5IhrAnsprechZ1 = New System.Windows.Forms.TextBox()
        Me.RadioWPla5IhrAnsprechDruN = New System.Windows.Forms.RadioButton()
        Me.RadioWPla5IhrAnsprechDruJ = New System.Windows.Forms.RadioButton()
        Me.LblWPla5IhrAnsprechDruJN = New System.Windows.Forms.Label()
        Me.GroupWPla5SpJN = New System.Windows.Forms.GroupBox()
        Me.RadioWPla5SpN = New System.Windows.Forms.RadioButton()
        Me.RadioWPla5SpJ = New System.Windows.Forms.RadioButton()
        Me.GroupWPla5ZT = New System.Windows.Forms.GroupBox()
        Me.RadioWPla5ZTj = New System.Windows.Forms.RadioButton()
        Me.RadioWPla5ZTv = New System.Windows.Forms.RadioButton()
        Me.RadioWPla5ZTm = New System.Windows.Forms.RadioButton()
        Me.CboWPla5Banken = New System.Windows.Forms.ComboBox()
        Me.TxtWPla5Z4 = New System.Windows.Forms.TextBox()
        Me.TxtWPla5Z3 = New System.Windows.Forms.TextBox()
        Me.TxtWPla5Z2 = New System.Windows.Forms.TextBox()
        Me.TxtWPla5Z1 = New System.Windows.Forms.TextBox()
        Me.LblWPla5Oben1 = New System.Windows.Forms.Label()
        Me.LblWPla5Banken = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuWPla5ZusAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuWPla5ZusKontrolleSu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuWPla5ZusKontrolleWoh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuWPla5ZusListeNeueVor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuWPla5ZusAusUndEin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuWPla5ZusListePers = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuWPla5DruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuWPla5DruStartWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauWPla1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenWPla1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenWPlaA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuWPla5DruStartZus = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauZus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenZus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuWPla5Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocumentZus = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocumentWPla = New System.Drawing.Printing.PrintDocument()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewWPla = New System.Windows.Forms.ListView()
        Me.LblListViewZus = New System.Windows.Forms.Label()
        Me.ListViewZus = New System.Windows.Forms.ListView()
        Me.ButtonListViewZusEnde = New System.Windows.Forms.Button()
        Me.GroupWPla5IhrAnsprechDruJN.SuspendLayout()
        Me.GroupWPla5SpJN.SuspendLayout()
        Me.GroupWPla5ZT.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonWPla5Zurueck
        '
        Me.ButtonWPla5Zurueck.BackColor = System.Drawing.Color.White
        Me.ButtonWPla5Zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonWPla5Zurueck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonWPla5Zurueck.Location = New System.Drawing.Point(492, 491)
        Me.ButtonWPla5Zurueck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonWPla5Zurueck.Name = "ButtonWPla5Zurueck"
        Me.ButtonWPla5Zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonWPla5Zurueck.Size = New System.Drawing.Size(150, 31)
        Me.ButtonWPla5Zurueck.TabIndex = 29
        Me.ButtonWPla5Zurueck.Text = "zurück "
        Me.ButtonWPla5Zurueck.UseVisualStyleBackColor = False
        '
        'GroupWPla5IhrAnsprechDruJN
        '
        Me.GroupWPla5IhrAnsprechDruJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupWPla5IhrAnsprechDruJN.Controls.Add(Me.TxtWPla5IhrAnsprechZ3)
        Me.GroupWPla5IhrAnsprechDruJN.Controls.Add(Me.TxtWPla5IhrAnsprechZ2)
        Me.GroupWPla5IhrAnsprechDruJN.Controls.Add(Me.TxtWPla5IhrAnsprechZ1)
        Me.GroupWPla5IhrAnsprechDruJN.Controls.Add(Me.RadioWPla5IhrAnsprechDruN)
        Me.GroupWPla5IhrAnsprechDruJN.Controls.Add(Me.RadioWPla5IhrAnsprechDruJ)
        Me.GroupWPla5IhrAnsprechDruJN.Controls.Add(Me.LblWPla5IhrAnsprechDruJN)
        Me.GroupWPla5IhrAnsprechDruJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupWPla5IhrAnsprechDruJN.Location = New System.Drawing.Point(492, 77)
        Me.GroupWPla5IhrAnsprechDruJN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla5IhrAnsprechDruJN.Name = "GroupWPla5IhrAnsprechDruJN"
        Me.GroupWPla5IhrAnsprechDruJN.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla5IhrAnsprechDruJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla5IhrAnsprechDruJN.Size = New System.Drawing.Size(212, 145)
        Me.GroupWPla5IhrAnsprechDruJN.TabIndex = 25
        Me.GroupWPla5IhrAnsprechDruJN.TabStop = False
        Me.GroupWPla5IhrAnsprechDruJN.Text = " Ihr Ansprechpartner: "
        '
        'TxtWPla5IhrAnsprechZ3
        '
        Me.TxtWPla5IhrAnsprechZ3.AcceptsReturn = True
        Me.TxtWPla5IhrAnsprechZ3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5IhrAnsprechZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5IhrAnsprechZ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5IhrAnsprechZ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5IhrAnsprechZ3.Location = New System.Drawing.Point(10, 110)
        Me.TxtWPla5IhrAnsprechZ3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5IhrAnsprechZ3.MaxLength = 30
        Me.TxtWPla5IhrAnsprechZ3.Name = "TxtWPla5IhrAnsprechZ3"
        Me.TxtWPla5IhrAnsprechZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5IhrAnsprechZ3.Size = New System.Drawing.Size(179, 27)
        Me.TxtWPla5IhrAnsprechZ3.TabIndex = 6
        '
        'TxtWPla5IhrAnsprechZ2
        '
        Me.TxtWPla5IhrAnsprechZ2.AcceptsReturn = True
        Me.TxtWPla5IhrAnsprechZ2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5IhrAnsprechZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5IhrAnsprechZ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5IhrAnsprechZ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5IhrAnsprechZ2.Location = New System.Drawing.Point(10, 75)
        Me.TxtWPla5IhrAnsprechZ2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5IhrAnsprechZ2.MaxLength = 30
        Me.TxtWPla5IhrAnsprechZ2.Name = "TxtWPla5IhrAnsprechZ2"
        Me.TxtWPla5IhrAnsprechZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5IhrAnsprechZ2.Size = New System.Drawing.Size(175, 27)
        Me.TxtWPla5IhrAnsprechZ2.TabIndex = 5
        '
        'TxtWPla5IhrAnsprechZ1
        '
        Me.TxtWPla5IhrAnsprechZ1.AcceptsReturn = True
        Me.TxtWPla5IhrAnsprechZ1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5IhrAnsprechZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5IhrAnsprechZ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5IhrAnsprechZ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5IhrAnsprechZ1.Location = New System.Drawing.Point(6, 42)
        Me.TxtWPla5IhrAnsprechZ1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5IhrAnsprechZ1.MaxLength = 30
        Me.TxtWPla5IhrAnsprechZ1.Name = "TxtWPla5IhrAnsprechZ1"
        Me.TxtWPla5IhrAnsprechZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5IhrAnsprechZ1.Size = New System.Drawing.Size(177, 27)
        Me.TxtWPla5IhrAnsprechZ1.TabIndex = 4
        '
        'RadioWPla5IhrAnsprechDruN
        '
        Me.RadioWPla5IhrAnsprechDruN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5IhrAnsprechDruN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5IhrAnsprechDruN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5IhrAnsprechDruN.Location = New System.Drawing.Point(135, 23)
        Me.RadioWPla5IhrAnsprechDruN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5IhrAnsprechDruN.Name = "RadioWPla5IhrAnsprechDruN"
        Me.RadioWPla5IhrAnsprechDruN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5IhrAnsprechDruN.Size = New System.Drawing.Size(71, 19)
        Me.RadioWPla5IhrAnsprechDruN.TabIndex = 3
        Me.RadioWPla5IhrAnsprechDruN.TabStop = True
        Me.RadioWPla5IhrAnsprechDruN.Text = "Nein"
        Me.RadioWPla5IhrAnsprechDruN.UseVisualStyleBackColor = False
        '
        'RadioWPla5IhrAnsprechDruJ
        '
        Me.RadioWPla5IhrAnsprechDruJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5IhrAnsprechDruJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5IhrAnsprechDruJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5IhrAnsprechDruJ.Location = New System.Drawing.Point(81, 23)
        Me.RadioWPla5IhrAnsprechDruJ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5IhrAnsprechDruJ.Name = "RadioWPla5IhrAnsprechDruJ"
        Me.RadioWPla5IhrAnsprechDruJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5IhrAnsprechDruJ.Size = New System.Drawing.Size(52, 19)
        Me.RadioWPla5IhrAnsprechDruJ.TabIndex = 2
        Me.RadioWPla5IhrAnsprechDruJ.TabStop = True
        Me.RadioWPla5IhrAnsprechDruJ.Text = "Ja"
        Me.RadioWPla5IhrAnsprechDruJ.UseVisualStyleBackColor = False
        '
        'LblWPla5IhrAnsprechDruJN
        '
        Me.LblWPla5IhrAnsprechDruJN.BackColor = System.Drawing.Color.Transparent
        Me.LblWPla5IhrAnsprechDruJN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla5IhrAnsprechDruJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblWPla5IhrAnsprechDruJN.Location = New System.Drawing.Point(2, 23)
        Me.LblWPla5IhrAnsprechDruJN.Name = "LblWPla5IhrAnsprechDruJN"
        Me.LblWPla5IhrAnsprechDruJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla5IhrAnsprechDruJN.Size = New System.Drawing.Size(71, 24)
        Me.LblWPla5IhrAnsprechDruJN.TabIndex = 26
        Me.LblWPla5IhrAnsprechDruJN.Text = "Drucken ? "
        '
        'GroupWPla5SpJN
        '
        Me.GroupWPla5SpJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupWPla5SpJN.Controls.Add(Me.RadioWPla5SpN)
        Me.GroupWPla5SpJN.Controls.Add(Me.RadioWPla5SpJ)
        Me.GroupWPla5SpJN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupWPla5SpJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupWPla5SpJN.Location = New System.Drawing.Point(497, 343)
        Me.GroupWPla5SpJN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla5SpJN.Name = "GroupWPla5SpJN"
        Me.GroupWPla5SpJN.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla5SpJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla5SpJN.Size = New System.Drawing.Size(153, 61)
        Me.GroupWPla5SpJN.TabIndex = 27
        Me.GroupWPla5SpJN.TabStop = False
        Me.GroupWPla5SpJN.Text = "Vorauszahlungen speichern ? "
        '
        'RadioWPla5SpN
        '
        Me.RadioWPla5SpN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5SpN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5SpN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5SpN.Location = New System.Drawing.Point(76, 38)
        Me.RadioWPla5SpN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5SpN.Name = "RadioWPla5SpN"
        Me.RadioWPla5SpN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5SpN.Size = New System.Drawing.Size(71, 28)
        Me.RadioWPla5SpN.TabIndex = 11
        Me.RadioWPla5SpN.TabStop = True
        Me.RadioWPla5SpN.Text = "Nein"
        Me.RadioWPla5SpN.UseVisualStyleBackColor = False
        '
        'RadioWPla5SpJ
        '
        Me.RadioWPla5SpJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5SpJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5SpJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5SpJ.Location = New System.Drawing.Point(7, 38)
        Me.RadioWPla5SpJ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5SpJ.Name = "RadioWPla5SpJ"
        Me.RadioWPla5SpJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5SpJ.Size = New System.Drawing.Size(59, 28)
        Me.RadioWPla5SpJ.TabIndex = 10
        Me.RadioWPla5SpJ.TabStop = True
        Me.RadioWPla5SpJ.Text = "Ja"
        Me.RadioWPla5SpJ.UseVisualStyleBackColor = False
        '
        'GroupWPla5ZT
        '
        Me.GroupWPla5ZT.BackColor = System.Drawing.Color.White
        Me.GroupWPla5ZT.Controls.Add(Me.RadioWPla5ZTj)
        Me.GroupWPla5ZT.Controls.Add(Me.RadioWPla5ZTv)
        Me.GroupWPla5ZT.Controls.Add(Me.RadioWPla5ZTm)
        Me.GroupWPla5ZT.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupWPla5ZT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupWPla5ZT.Location = New System.Drawing.Point(497, 229)
        Me.GroupWPla5ZT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla5ZT.Name = "GroupWPla5ZT"
        Me.GroupWPla5ZT.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla5ZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla5ZT.Size = New System.Drawing.Size(189, 101)
        Me.GroupWPla5ZT.TabIndex = 26
        Me.GroupWPla5ZT.TabStop = False
        Me.GroupWPla5ZT.Text = "Zahlungstermine ?"
        '
        'RadioWPla5ZTj
        '
        Me.RadioWPla5ZTj.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5ZTj.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5ZTj.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioWPla5ZTj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5ZTj.Location = New System.Drawing.Point(8, 69)
        Me.RadioWPla5ZTj.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5ZTj.Name = "RadioWPla5ZTj"
        Me.RadioWPla5ZTj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5ZTj.Size = New System.Drawing.Size(102, 24)
        Me.RadioWPla5ZTj.TabIndex = 9
        Me.RadioWPla5ZTj.TabStop = True
        Me.RadioWPla5ZTj.Text = "jährlich"
        Me.RadioWPla5ZTj.UseVisualStyleBackColor = False
        '
        'RadioWPla5ZTv
        '
        Me.RadioWPla5ZTv.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5ZTv.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5ZTv.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioWPla5ZTv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5ZTv.Location = New System.Drawing.Point(8, 42)
        Me.RadioWPla5ZTv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5ZTv.Name = "RadioWPla5ZTv"
        Me.RadioWPla5ZTv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5ZTv.Size = New System.Drawing.Size(160, 32)
        Me.RadioWPla5ZTv.TabIndex = 8
        Me.RadioWPla5ZTv.TabStop = True
        Me.RadioWPla5ZTv.Text = "vierteljährlich "
        Me.RadioWPla5ZTv.UseVisualStyleBackColor = False
        '
        'RadioWPla5ZTm
        '
        Me.RadioWPla5ZTm.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla5ZTm.Checked = True
        Me.RadioWPla5ZTm.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla5ZTm.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioWPla5ZTm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla5ZTm.Location = New System.Drawing.Point(6, 20)
        Me.RadioWPla5ZTm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla5ZTm.Name = "RadioWPla5ZTm"
        Me.RadioWPla5ZTm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla5ZTm.Size = New System.Drawing.Size(127, 21)
        Me.RadioWPla5ZTm.TabIndex = 7
        Me.RadioWPla5ZTm.TabStop = True
        Me.RadioWPla5ZTm.Text = "monatlich"
        Me.RadioWPla5ZTm.UseVisualStyleBackColor = False
        '
        'CboWPla5Banken
        '
        Me.CboWPla5Banken.BackColor = System.Drawing.Color.White
        Me.CboWPla5Banken.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboWPla5Banken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWPla5Banken.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboWPla5Banken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboWPla5Banken.Location = New System.Drawing.Point(498, 457)
        Me.CboWPla5Banken.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CboWPla5Banken.Name = "CboWPla5Banken"
        Me.CboWPla5Banken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboWPla5Banken.Size = New System.Drawing.Size(150, 27)
        Me.CboWPla5Banken.TabIndex = 28
        '
        'TxtWPla5Z4
        '
        Me.TxtWPla5Z4.AcceptsReturn = True
        Me.TxtWPla5Z4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5Z4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5Z4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5Z4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWPla5Z4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5Z4.Location = New System.Drawing.Point(6, 477)
        Me.TxtWPla5Z4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5Z4.MaxLength = 70
        Me.TxtWPla5Z4.Name = "TxtWPla5Z4"
        Me.TxtWPla5Z4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5Z4.Size = New System.Drawing.Size(461, 26)
        Me.TxtWPla5Z4.TabIndex = 16
        '
        'TxtWPla5Z3
        '
        Me.TxtWPla5Z3.AcceptsReturn = True
        Me.TxtWPla5Z3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5Z3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5Z3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5Z3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWPla5Z3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5Z3.Location = New System.Drawing.Point(4, 450)
        Me.TxtWPla5Z3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5Z3.MaxLength = 70
        Me.TxtWPla5Z3.Name = "TxtWPla5Z3"
        Me.TxtWPla5Z3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5Z3.Size = New System.Drawing.Size(465, 26)
        Me.TxtWPla5Z3.TabIndex = 15
        '
        'TxtWPla5Z2
        '
        Me.TxtWPla5Z2.AcceptsReturn = True
        Me.TxtWPla5Z2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5Z2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5Z2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5Z2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWPla5Z2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5Z2.Location = New System.Drawing.Point(6, 412)
        Me.TxtWPla5Z2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5Z2.MaxLength = 70
        Me.TxtWPla5Z2.Name = "TxtWPla5Z2"
        Me.TxtWPla5Z2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5Z2.Size = New System.Drawing.Size(465, 26)
        Me.TxtWPla5Z2.TabIndex = 14
        '
        'TxtWPla5Z1
        '
        Me.TxtWPla5Z1.AcceptsReturn = True
        Me.TxtWPla5Z1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla5Z1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla5Z1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla5Z1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWPla5Z1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla5Z1.Location = New System.Drawing.Point(6, 387)
        Me.TxtWPla5Z1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla5Z1.MaxLength = 70
        Me.TxtWPla5Z1.Name = "TxtWPla5Z1"
        Me.TxtWPla5Z1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla5Z1.Size = New System.Drawing.Size(463, 26)
        Me.TxtWPla5Z1.TabIndex = 13
        '
        'LblWPla5Oben1
        '
        Me.LblWPla5Oben1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla5Oben1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla5Oben1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla5Oben1.ForeColor = System.Drawing.Color.Black
        Me.LblWPla5Oben1.Location = New System.Drawing.Point(6, 43)
        Me.LblWPla5Oben1.Name = "LblWPla5Oben1"
        Me.LblWPla5Oben1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla5Oben1.Size = New System.Drawing.Size(715, 23)
        Me.LblWPla5Oben1.TabIndex = 22
        Me.LblWPla5Oben1.Text = "LblWPla5Oben1"
        Me.LblWPla5Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla5Banken
        '
        Me.LblWPla5Banken.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla5Banken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla5Banken.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla5Banken.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla5Banken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblWPla5Banken.Location = New System.Drawing.Point(497, 407)
        Me.LblWPla5Banken.Name = "LblWPla5Banken"
        Me.LblWPla5Banken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla5Banken.Size = New System.Drawing.Size(150, 46)
        Me.LblWPla5Banken.TabIndex = 212
        Me.LblWPla5Banken.Text = "Bankverbindung im Wirtschaftsplan:"
        Me.LblWPla5Banken.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuWPla5ZusAnz, Me.MnuWPla5DruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuWPla5Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(910, 34)
        Me.MenuStrip2.TabIndex = 26
        '
        'MnuWPla5ZusAnz
        '
        Me.MnuWPla5ZusAnz.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuWPla5ZusKontrolleSu, Me.ToolStripSeparator13, Me.MnuWPla5ZusKontrolleWoh, Me.ToolStripSeparator12, Me.MnuWPla5ZusListeNeueVor, Me.ToolStripSeparator11, Me.MnuWPla5ZusAusUndEin, Me.ToolStripSeparator10, Me.MnuWPla5ZusListePers})
        Me.MnuWPla5ZusAnz.Name = "MnuWPla5ZusAnz"
        Me.MnuWPla5ZusAnz.Size = New System.Drawing.Size(216, 30)
        Me.MnuWPla5ZusAnz.Text = "Zusatzauswertungen anzeigen"
        '
        'MnuWPla5ZusKontrolleSu
        '
        Me.MnuWPla5ZusKontrolleSu.Name = "MnuWPla5ZusKontrolleSu"
        Me.MnuWPla5ZusKontrolleSu.Size = New System.Drawing.Size(366, 26)
        Me.MnuWPla5ZusKontrolleSu.Text = "Kontrolle der Aufteilungen, nur Summen"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(363, 6)
        '
        'MnuWPla5ZusKontrolleWoh
        '
        Me.MnuWPla5ZusKontrolleWoh.Name = "MnuWPla5ZusKontrolleWoh"
        Me.MnuWPla5ZusKontrolleWoh.Size = New System.Drawing.Size(366, 26)
        Me.MnuWPla5ZusKontrolleWoh.Text = "Kontrolle der Aufteilungen nach Wohnungen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(363, 6)
        '
        'MnuWPla5ZusListeNeueVor
        '
        Me.MnuWPla5ZusListeNeueVor.Name = "MnuWPla5ZusListeNeueVor"
        Me.MnuWPla5ZusListeNeueVor.Size = New System.Drawing.Size(366, 26)
        Me.MnuWPla5ZusListeNeueVor.Text = "Liste der neuen Vorauszahlungen"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(363, 6)
        '
        'MnuWPla5ZusAusUndEin
        '
        Me.MnuWPla5ZusAusUndEin.Name = "MnuWPla5ZusAusUndEin"
        Me.MnuWPla5ZusAusUndEin.Size = New System.Drawing.Size(366, 26)
        Me.MnuWPla5ZusAusUndEin.Text = "Ausgaben und Einzahlungen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(363, 6)
        '
        'MnuWPla5ZusListePers
        '
        Me.MnuWPla5ZusListePers.Name = "MnuWPla5ZusListePers"
        Me.MnuWPla5ZusListePers.Size = New System.Drawing.Size(366, 26)
        Me.MnuWPla5ZusListePers.Text = "Liste der Personenanzahl"
        '
        'MnuWPla5DruStart
        '
        Me.MnuWPla5DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator4, Me.Druckerschrift, Me.ToolStripSeparator6, Me.MnuWPla5DruStartWPla, Me.ToolStripSeparator5, Me.MnuWPla5DruStartZus})
        Me.MnuWPla5DruStart.Name = "MnuWPla5DruStart"
        Me.MnuWPla5DruStart.Size = New System.Drawing.Size(71, 30)
        Me.MnuWPla5DruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(216, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(213, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(216, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(213, 6)
        '
        'MnuWPla5DruStartWPla
        '
        Me.MnuWPla5DruStartWPla.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauWPla1, Me.ToolStripSeparator8, Me.DruckenWPla1, Me.ToolStripSeparator7, Me.DruckenWPlaA})
        Me.MnuWPla5DruStartWPla.Name = "MnuWPla5DruStartWPla"
        Me.MnuWPla5DruStartWPla.Size = New System.Drawing.Size(216, 26)
        Me.MnuWPla5DruStartWPla.Text = "Wirtschaftsplan"
        '
        'DruckvorschauWPla1
        '
        Me.DruckvorschauWPla1.Name = "DruckvorschauWPla1"
        Me.DruckvorschauWPla1.Size = New System.Drawing.Size(425, 26)
        Me.DruckvorschauWPla1.Text = "Druckvorschau für den angezeigten Wirtschaftsplan"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(422, 6)
        '
        'DruckenWPla1
        '
        Me.DruckenWPla1.Name = "DruckenWPla1"
        Me.DruckenWPla1.Size = New System.Drawing.Size(425, 26)
        Me.DruckenWPla1.Text = "Wirtschaftsplan für die angezeigte Wohnung drucken"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(422, 6)
        '
        'DruckenWPlaA
        '
        Me.DruckenWPlaA.Name = "DruckenWPlaA"
        Me.DruckenWPlaA.Size = New System.Drawing.Size(425, 26)
        Me.DruckenWPlaA.Text = "Wirtschaftspläne für alle Wohnungen drucken"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(213, 6)
        '
        'MnuWPla5DruStartZus
        '
        Me.MnuWPla5DruStartZus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauZus, Me.ToolStripSeparator9, Me.DruckenZus})
        Me.MnuWPla5DruStartZus.Name = "MnuWPla5DruStartZus"
        Me.MnuWPla5DruStartZus.Size = New System.Drawing.Size(216, 26)
        Me.MnuWPla5DruStartZus.Text = "Zusatzauswertungen"
        '
        'DruckvorschauZus
        '
        Me.DruckvorschauZus.Name = "DruckvorschauZus"
        Me.DruckvorschauZus.Size = New System.Drawing.Size(178, 26)
        Me.DruckvorschauZus.Text = "Druckvorschau"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(175, 6)
        '
        'DruckenZus
        '
        Me.DruckenZus.Name = "DruckenZus"
        Me.DruckenZus.Size = New System.Drawing.Size(178, 26)
        Me.DruckenZus.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(204, 30)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(233, 30)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuWPla5Ende
        '
        Me.MnuWPla5Ende.Name = "MnuWPla5Ende"
        Me.MnuWPla5Ende.Size = New System.Drawing.Size(52, 30)
        Me.MnuWPla5Ende.Text = "Ende"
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
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(25, 77)
        Me.ListViewEhtNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(420, 115)
        Me.ListViewEhtNr.TabIndex = 0
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewWPla
        '
        Me.ListViewWPla.FullRowSelect = True
        Me.ListViewWPla.GridLines = True
        Me.ListViewWPla.HideSelection = False
        Me.ListViewWPla.Location = New System.Drawing.Point(25, 200)
        Me.ListViewWPla.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewWPla.MultiSelect = False
        Me.ListViewWPla.Name = "ListViewWPla"
        Me.ListViewWPla.Size = New System.Drawing.Size(408, 114)
        Me.ListViewWPla.TabIndex = 235
        Me.ListViewWPla.UseCompatibleStateImageBehavior = False
        Me.ListViewWPla.View = System.Windows.Forms.View.Details
        '
        'LblListViewZus
        '
        Me.LblListViewZus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblListViewZus.Location = New System.Drawing.Point(715, 118)
        Me.LblListViewZus.Name = "LblListViewZus"
        Me.LblListViewZus.Size = New System.Drawing.Size(126, 27)
        Me.LblListViewZus.TabIndex = 236
        Me.LblListViewZus.Text = "LblListViewZus"
        Me.LblListViewZus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewZus
        '
        Me.ListViewZus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewZus.FullRowSelect = True
        Me.ListViewZus.GridLines = True
        Me.ListViewZus.HideSelection = False
        Me.ListViewZus.Location = New System.Drawing.Point(731, 170)
        Me.ListViewZus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewZus.MultiSelect = False
        Me.ListViewZus.Name = "ListViewZus"
        Me.ListViewZus.Size = New System.Drawing.Size(121, 90)
        Me.ListViewZus.TabIndex = 237
        Me.ListViewZus.UseCompatibleStateImageBehavior = False
        Me.ListViewZus.View = System.Windows.Forms.View.Details
        '
        'ButtonListViewZusEnde
        '
        Me.ButtonListViewZusEnde.BackColor = System.Drawing.Color.White
        Me.ButtonListViewZusEnde.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonListViewZusEnde.ForeColor = System.Drawing.Color.Black
        Me.ButtonListViewZusEnde.Location = New System.Drawing.Point(731, 148)
        Me.ButtonListViewZusEnde.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonListViewZusEnde.Name = "ButtonListViewZusEnde"
        Me.ButtonListViewZusEnde.Size = New System.Drawing.Size(91, 27)
        Me.ButtonListViewZusEnde.TabIndex = 238
        Me.ButtonListViewZusEnde.Text = "schließen"
        Me.ButtonListViewZusEnde.UseVisualStyleBackColor = False
        '
        'H5PWPla5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(919, 641)
        Me.Controls.Add(Me.ButtonListViewZusEnde)
        Me.Controls.Add(Me.ListViewZus)
        Me.Controls.Add(Me.LblListViewZus)
        Me.Controls.Add(Me.ListViewWPla)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ButtonWPla5Zurueck)
        Me.Controls.Add(Me.GroupWPla5IhrAnsprechDruJN)
        Me.Controls.Add(Me.GroupWPla5SpJN)
        Me.Controls.Add(Me.GroupWPla5ZT)
        Me.Controls.Add(Me.CboWPla5Banken)
        Me.Controls.Add(Me.TxtWPla5Z4)
        Me.Controls.Add(Me.TxtWPla5Z3)
        Me.Controls.Add(Me.TxtWPla5Z2)
        Me.Controls.Add(Me.TxtWPla5Z1)
        Me.Controls.Add(Me.LblWPla5Oben1)
        Me.Controls.Add(Me.LblWPla5Banken)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(109, 139)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "H5PWPla5"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "WPla5 Druck WPlan"
        Me.GroupWPla5IhrAnsprechDruJN.ResumeLayout(False)
        Me.GroupWPla5IhrAnsprechDruJN.PerformLayout()
        Me.GroupWPla5SpJN.ResumeLayout(False)
        Me.GroupWPla5ZT.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
