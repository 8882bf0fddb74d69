Partial Friend Class H5PAbr2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ButtonAbr2Vor = New System.Windows.Forms.Button()
        Me.ButtonAbr2Zurueck = New System.Windows.Forms.Button()
        Me.GroupAbr2R4 = New System.Windows.Forms.GroupBox()
        Me.LblAbr2R4NameHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr2R4StpAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4GarAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4EhtAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4Zus1 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4QM = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4GA5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4GA4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4GA3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4GA2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R4GA1 = New System.Windows.Forms.RadioButton()
        Me.TxtAbr2R4Betr = New System.Windows.Forms.TextBox()
        Me.LblAbr2R4Auft = New System.Windows.Forms.Label()
        Me.LblAbr2R4Betr = New System.Windows.Forms.Label()
        Me.LblAbr2R4Name = New System.Windows.Forms.Label()
        Me.GroupAbr2R3 = New System.Windows.Forms.GroupBox()
        Me.LblAbr2R3NameHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr2R3StpAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3GarAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3EhtAnz = New System.Windows.Forms.RadioButton()
        Me.TxtAbr2R3Betr = New System.Windows.Forms.TextBox()
        Me.RadioAbr2R3Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3Zus3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3Zus2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3Zus1 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3QM = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3GA5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3GA4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3GA3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3GA2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R3GA1 = New System.Windows.Forms.RadioButton()
        Me.LblAbr2R3Name = New System.Windows.Forms.Label()
        Me.LblAbr2R3Auft = New System.Windows.Forms.Label()
        Me.LblAbr2R3Betr = New System.Windows.Forms.Label()
        Me.GroupAbr2R2 = New System.Windows.Forms.GroupBox()
        Me.LblAbr2R2NameHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr2R2StpAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2GarAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2EhtAnz = New System.Windows.Forms.RadioButton()
        Me.TxtAbr2R2Betr = New System.Windows.Forms.TextBox()
        Me.RadioAbr2R2Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2Zus3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2Zus2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2Zus1 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2QM = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2GA5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2GA4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2GA3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2GA2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R2GA1 = New System.Windows.Forms.RadioButton()
        Me.LblAbr2R2Name = New System.Windows.Forms.Label()
        Me.LblAbr2R2Auft = New System.Windows.Forms.Label()
        Me.LblAbr2R2Betr = New System.Windows.Forms.Label()
        Me.GroupAbr2R1 = New System.Windows.Forms.GroupBox()
        Me.LblAbr2R1NameHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr2R1StpAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1GarAnz = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1EhtAnz = New System.Windows.Forms.RadioButton()
        Me.TxtAbr2R1Betr = New System.Windows.Forms.TextBox()
        Me.RadioAbr2R1Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1Zus3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1Zus2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1Zus1 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1GA5 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1GA4 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1GA3 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1GA2 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1GA1 = New System.Windows.Forms.RadioButton()
        Me.RadioAbr2R1QM = New System.Windows.Forms.RadioButton()
        Me.LblAbr2R1Name = New System.Windows.Forms.Label()
        Me.LblAbr2R1Auft = New System.Windows.Forms.Label()
        Me.LblAbr2R1Betr = New System.Windows.Forms.Label()
        Me.LblAbr2Oben2 = New System.Windows.Forms.Label()
        Me.LblAbr2Oben1 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr2Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupAbr2R4.SuspendLayout()
        Me.GroupAbr2R3.SuspendLayout()
        Me.GroupAbr2R2.SuspendLayout()
        Me.GroupAbr2R1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        'ButtonAbr2Vor
        Me.ButtonAbr2Vor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonAbr2Vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonAbr2Vor.ForeColor = System.Drawing.Color.Black
        Me.ButtonAbr2Vor.Location = New System.Drawing.Point(376, 629)
        Me.ButtonAbr2Vor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonAbr2Vor.Name = "ButtonAbr2Vor"
        Me.ButtonAbr2Vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonAbr2Vor.Size = New System.Drawing.Size(119, 27)
        Me.ButtonAbr2Vor.TabIndex = 86
        Me.ButtonAbr2Vor.Text = "&weiter"
        Me.ButtonAbr2Vor.UseVisualStyleBackColor = False
        'ButtonAbr2Zurueck
        Me.ButtonAbr2Zurueck.BackColor = System.Drawing.Color.White
        Me.ButtonAbr2Zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonAbr2Zurueck.ForeColor = System.Drawing.Color.Black
        Me.ButtonAbr2Zurueck.Location = New System.Drawing.Point(196, 629)
        Me.ButtonAbr2Zurueck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonAbr2Zurueck.Name = "ButtonAbr2Zurueck"
        Me.ButtonAbr2Zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonAbr2Zurueck.Size = New System.Drawing.Size(161, 27)
        Me.ButtonAbr2Zurueck.TabIndex = 87
        Me.ButtonAbr2Zurueck.Text = "&zurück"
        Me.ButtonAbr2Zurueck.UseVisualStyleBackColor = False
        'GroupAbr2R4
        Me.GroupAbr2R4.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr2R4.Controls.Add(Me.LblAbr2R4NameHilfe)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4StpAnz)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4GarAnz)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4EhtAnz)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus7)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus6)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus5)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus4)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus3)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus2)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4Zus1)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4QM)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4GA5)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4GA4)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4GA3)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4GA2)
        Me.GroupAbr2R4.Controls.Add(Me.RadioAbr2R4GA1)
        Me.GroupAbr2R4.Controls.Add(Me.TxtAbr2R4Betr)
        Me.GroupAbr2R4.Controls.Add(Me.LblAbr2R4Auft)
        Me.GroupAbr2R4.Controls.Add(Me.LblAbr2R4Betr)
        Me.GroupAbr2R4.Controls.Add(Me.LblAbr2R4Name)
        Me.GroupAbr2R4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr2R4.Location = New System.Drawing.Point(616, 135)
        Me.GroupAbr2R4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R4.Name = "GroupAbr2R4"
        Me.GroupAbr2R4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr2R4.Size = New System.Drawing.Size(200, 506)
        Me.GroupAbr2R4.TabIndex = 81
        Me.GroupAbr2R4.TabStop = False
        Me.GroupAbr2R4.Text = "Rücklagen-Zuführung"
        'LblAbr2R4NameHilfe
        Me.LblAbr2R4NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R4NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr2R4NameHilfe.Location = New System.Drawing.Point(128, 27)
        Me.LblAbr2R4NameHilfe.Name = "LblAbr2R4NameHilfe"
        Me.LblAbr2R4NameHilfe.Size = New System.Drawing.Size(43, 16)
        Me.LblAbr2R4NameHilfe.TabIndex = 85
        Me.LblAbr2R4NameHilfe.Text = "?"
        Me.LblAbr2R4NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'RadioAbr2R4StpAnz
        Me.RadioAbr2R4StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4StpAnz.Location = New System.Drawing.Point(6, 318)
        Me.RadioAbr2R4StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4StpAnz.Name = "RadioAbr2R4StpAnz"
        Me.RadioAbr2R4StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4StpAnz.Size = New System.Drawing.Size(93, 20)
        Me.RadioAbr2R4StpAnz.TabIndex = 60
        Me.RadioAbr2R4StpAnz.TabStop = True
        Me.RadioAbr2R4StpAnz.Text = "Stellplätze"
        Me.RadioAbr2R4StpAnz.UseVisualStyleBackColor = False
        'RadioAbr2R4GarAnz
        Me.RadioAbr2R4GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4GarAnz.Location = New System.Drawing.Point(8, 297)
        Me.RadioAbr2R4GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4GarAnz.Name = "RadioAbr2R4GarAnz"
        Me.RadioAbr2R4GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4GarAnz.Size = New System.Drawing.Size(93, 18)
        Me.RadioAbr2R4GarAnz.TabIndex = 59
        Me.RadioAbr2R4GarAnz.TabStop = True
        Me.RadioAbr2R4GarAnz.Text = "Garagen"
        Me.RadioAbr2R4GarAnz.UseVisualStyleBackColor = False
        'RadioAbr2R4EhtAnz
        Me.RadioAbr2R4EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4EhtAnz.Location = New System.Drawing.Point(7, 245)
        Me.RadioAbr2R4EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4EhtAnz.Name = "RadioAbr2R4EhtAnz"
        Me.RadioAbr2R4EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4EhtAnz.Size = New System.Drawing.Size(115, 21)
        Me.RadioAbr2R4EhtAnz.TabIndex = 57
        Me.RadioAbr2R4EhtAnz.TabStop = True
        Me.RadioAbr2R4EhtAnz.Text = "Wohnungen"
        Me.RadioAbr2R4EhtAnz.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus7
        Me.RadioAbr2R4Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus7.Location = New System.Drawing.Point(10, 487)
        Me.RadioAbr2R4Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus7.Name = "RadioAbr2R4Zus7"
        Me.RadioAbr2R4Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus7.Size = New System.Drawing.Size(71, 17)
        Me.RadioAbr2R4Zus7.TabIndex = 67
        Me.RadioAbr2R4Zus7.TabStop = True
        Me.RadioAbr2R4Zus7.Text = "Zus7"
        Me.RadioAbr2R4Zus7.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus6
        Me.RadioAbr2R4Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus6.Location = New System.Drawing.Point(8, 466)
        Me.RadioAbr2R4Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus6.Name = "RadioAbr2R4Zus6"
        Me.RadioAbr2R4Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus6.Size = New System.Drawing.Size(77, 19)
        Me.RadioAbr2R4Zus6.TabIndex = 66
        Me.RadioAbr2R4Zus6.TabStop = True
        Me.RadioAbr2R4Zus6.Text = "Zus6"
        Me.RadioAbr2R4Zus6.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus5
        Me.RadioAbr2R4Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus5.Location = New System.Drawing.Point(6, 442)
        Me.RadioAbr2R4Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus5.Name = "RadioAbr2R4Zus5"
        Me.RadioAbr2R4Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus5.Size = New System.Drawing.Size(79, 17)
        Me.RadioAbr2R4Zus5.TabIndex = 65
        Me.RadioAbr2R4Zus5.TabStop = True
        Me.RadioAbr2R4Zus5.Text = "Zus5"
        Me.RadioAbr2R4Zus5.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus4
        Me.RadioAbr2R4Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus4.Location = New System.Drawing.Point(8, 416)
        Me.RadioAbr2R4Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus4.Name = "RadioAbr2R4Zus4"
        Me.RadioAbr2R4Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus4.Size = New System.Drawing.Size(83, 23)
        Me.RadioAbr2R4Zus4.TabIndex = 64
        Me.RadioAbr2R4Zus4.TabStop = True
        Me.RadioAbr2R4Zus4.Text = "Zus4"
        Me.RadioAbr2R4Zus4.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus3
        Me.RadioAbr2R4Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus3.Location = New System.Drawing.Point(10, 392)
        Me.RadioAbr2R4Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus3.Name = "RadioAbr2R4Zus3"
        Me.RadioAbr2R4Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus3.Size = New System.Drawing.Size(73, 18)
        Me.RadioAbr2R4Zus3.TabIndex = 63
        Me.RadioAbr2R4Zus3.TabStop = True
        Me.RadioAbr2R4Zus3.Text = "Zus3"
        Me.RadioAbr2R4Zus3.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus2
        Me.RadioAbr2R4Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus2.Location = New System.Drawing.Point(8, 368)
        Me.RadioAbr2R4Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus2.Name = "RadioAbr2R4Zus2"
        Me.RadioAbr2R4Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus2.Size = New System.Drawing.Size(77, 18)
        Me.RadioAbr2R4Zus2.TabIndex = 62
        Me.RadioAbr2R4Zus2.TabStop = True
        Me.RadioAbr2R4Zus2.Text = "Zus2"
        Me.RadioAbr2R4Zus2.UseVisualStyleBackColor = False
        'RadioAbr2R4Zus1
        Me.RadioAbr2R4Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4Zus1.Location = New System.Drawing.Point(10, 344)
        Me.RadioAbr2R4Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4Zus1.Name = "RadioAbr2R4Zus1"
        Me.RadioAbr2R4Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4Zus1.Size = New System.Drawing.Size(83, 17)
        Me.RadioAbr2R4Zus1.TabIndex = 61
        Me.RadioAbr2R4Zus1.TabStop = True
        Me.RadioAbr2R4Zus1.Text = "Zus1"
        Me.RadioAbr2R4Zus1.UseVisualStyleBackColor = False
        'RadioAbr2R4QM
        Me.RadioAbr2R4QM.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4QM.Location = New System.Drawing.Point(10, 273)
        Me.RadioAbr2R4QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4QM.Name = "RadioAbr2R4QM"
        Me.RadioAbr2R4QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4QM.Size = New System.Drawing.Size(83, 21)
        Me.RadioAbr2R4QM.TabIndex = 58
        Me.RadioAbr2R4QM.TabStop = True
        Me.RadioAbr2R4QM.Text = "QM-Fläche"
        Me.RadioAbr2R4QM.UseVisualStyleBackColor = False
        'RadioAbr2R4GA5
        Me.RadioAbr2R4GA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4GA5.Location = New System.Drawing.Point(8, 223)
        Me.RadioAbr2R4GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4GA5.Name = "RadioAbr2R4GA5"
        Me.RadioAbr2R4GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4GA5.Size = New System.Drawing.Size(93, 19)
        Me.RadioAbr2R4GA5.TabIndex = 56
        Me.RadioAbr2R4GA5.TabStop = True
        Me.RadioAbr2R4GA5.Text = "GA5"
        Me.RadioAbr2R4GA5.UseVisualStyleBackColor = False
        'RadioAbr2R4GA4
        Me.RadioAbr2R4GA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4GA4.Location = New System.Drawing.Point(8, 195)
        Me.RadioAbr2R4GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4GA4.Name = "RadioAbr2R4GA4"
        Me.RadioAbr2R4GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4GA4.Size = New System.Drawing.Size(83, 19)
        Me.RadioAbr2R4GA4.TabIndex = 55
        Me.RadioAbr2R4GA4.TabStop = True
        Me.RadioAbr2R4GA4.Text = "GA4"
        Me.RadioAbr2R4GA4.UseVisualStyleBackColor = False
        'RadioAbr2R4GA3
        Me.RadioAbr2R4GA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4GA3.Location = New System.Drawing.Point(8, 169)
        Me.RadioAbr2R4GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4GA3.Name = "RadioAbr2R4GA3"
        Me.RadioAbr2R4GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4GA3.Size = New System.Drawing.Size(75, 18)
        Me.RadioAbr2R4GA3.TabIndex = 54
        Me.RadioAbr2R4GA3.TabStop = True
        Me.RadioAbr2R4GA3.Text = "GA3"
        Me.RadioAbr2R4GA3.UseVisualStyleBackColor = False
        'RadioAbr2R4GA2
        Me.RadioAbr2R4GA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4GA2.Location = New System.Drawing.Point(6, 138)
        Me.RadioAbr2R4GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4GA2.Name = "RadioAbr2R4GA2"
        Me.RadioAbr2R4GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4GA2.Size = New System.Drawing.Size(81, 17)
        Me.RadioAbr2R4GA2.TabIndex = 53
        Me.RadioAbr2R4GA2.TabStop = True
        Me.RadioAbr2R4GA2.Text = "GA2"
        Me.RadioAbr2R4GA2.UseVisualStyleBackColor = False
        'RadioAbr2R4GA1
        Me.RadioAbr2R4GA1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R4GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R4GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R4GA1.Location = New System.Drawing.Point(6, 112)
        Me.RadioAbr2R4GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R4GA1.Name = "RadioAbr2R4GA1"
        Me.RadioAbr2R4GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R4GA1.Size = New System.Drawing.Size(93, 20)
        Me.RadioAbr2R4GA1.TabIndex = 52
        Me.RadioAbr2R4GA1.TabStop = True
        Me.RadioAbr2R4GA1.Text = "GA1"
        Me.RadioAbr2R4GA1.UseVisualStyleBackColor = False
        'TxtAbr2R4Betr
        Me.TxtAbr2R4Betr.AcceptsReturn = True
        Me.TxtAbr2R4Betr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr2R4Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr2R4Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr2R4Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr2R4Betr.Location = New System.Drawing.Point(113, 53)
        Me.TxtAbr2R4Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAbr2R4Betr.MaxLength = 0
        Me.TxtAbr2R4Betr.Name = "TxtAbr2R4Betr"
        Me.TxtAbr2R4Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr2R4Betr.Size = New System.Drawing.Size(71, 27)
        Me.TxtAbr2R4Betr.TabIndex = 51
        Me.TxtAbr2R4Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LblAbr2R4Auft
        Me.LblAbr2R4Auft.BackColor = System.Drawing.Color.White
        Me.LblAbr2R4Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R4Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R4Auft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R4Auft.Location = New System.Drawing.Point(4, 78)
        Me.LblAbr2R4Auft.Name = "LblAbr2R4Auft"
        Me.LblAbr2R4Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R4Auft.Size = New System.Drawing.Size(103, 18)
        Me.LblAbr2R4Auft.TabIndex = 84
        Me.LblAbr2R4Auft.Text = "Aufteilung nach:"
        'LblAbr2R4Betr
        Me.LblAbr2R4Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr2R4Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R4Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R4Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R4Betr.Location = New System.Drawing.Point(8, 52)
        Me.LblAbr2R4Betr.Name = "LblAbr2R4Betr"
        Me.LblAbr2R4Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R4Betr.Size = New System.Drawing.Size(91, 21)
        Me.LblAbr2R4Betr.TabIndex = 83
        Me.LblAbr2R4Betr.Text = "Summe"
        Me.LblAbr2R4Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LblAbr2R4Name
        Me.LblAbr2R4Name.BackColor = System.Drawing.Color.White
        Me.LblAbr2R4Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R4Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R4Name.ForeColor = System.Drawing.Color.Black
        Me.LblAbr2R4Name.Location = New System.Drawing.Point(14, 27)
        Me.LblAbr2R4Name.Name = "LblAbr2R4Name"
        Me.LblAbr2R4Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R4Name.Size = New System.Drawing.Size(108, 19)
        Me.LblAbr2R4Name.TabIndex = 82
        Me.LblAbr2R4Name.Text = "Name Rückl. 4"
        Me.LblAbr2R4Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'GroupAbr2R3
        Me.GroupAbr2R3.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr2R3.Controls.Add(Me.LblAbr2R3NameHilfe)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3StpAnz)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3GarAnz)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3EhtAnz)
        Me.GroupAbr2R3.Controls.Add(Me.TxtAbr2R3Betr)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus7)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus6)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus5)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus4)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus3)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus2)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3Zus1)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3QM)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3GA5)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3GA4)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3GA3)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3GA2)
        Me.GroupAbr2R3.Controls.Add(Me.RadioAbr2R3GA1)
        Me.GroupAbr2R3.Controls.Add(Me.LblAbr2R3Name)
        Me.GroupAbr2R3.Controls.Add(Me.LblAbr2R3Auft)
        Me.GroupAbr2R3.Controls.Add(Me.LblAbr2R3Betr)
        Me.GroupAbr2R3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr2R3.Location = New System.Drawing.Point(423, 135)
        Me.GroupAbr2R3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R3.Name = "GroupAbr2R3"
        Me.GroupAbr2R3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr2R3.Size = New System.Drawing.Size(187, 496)
        Me.GroupAbr2R3.TabIndex = 70
        Me.GroupAbr2R3.TabStop = False
        Me.GroupAbr2R3.Text = "Rücklagen-Zuführung"
        'LblAbr2R3NameHilfe
        Me.LblAbr2R3NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R3NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr2R3NameHilfe.Location = New System.Drawing.Point(123, 28)
        Me.LblAbr2R3NameHilfe.Name = "LblAbr2R3NameHilfe"
        Me.LblAbr2R3NameHilfe.Size = New System.Drawing.Size(39, 15)
        Me.LblAbr2R3NameHilfe.TabIndex = 81
        Me.LblAbr2R3NameHilfe.Text = "?"
        Me.LblAbr2R3NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'RadioAbr2R3StpAnz
        Me.RadioAbr2R3StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3StpAnz.Location = New System.Drawing.Point(8, 309)
        Me.RadioAbr2R3StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3StpAnz.Name = "RadioAbr2R3StpAnz"
        Me.RadioAbr2R3StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3StpAnz.Size = New System.Drawing.Size(121, 19)
        Me.RadioAbr2R3StpAnz.TabIndex = 43
        Me.RadioAbr2R3StpAnz.TabStop = True
        Me.RadioAbr2R3StpAnz.Text = "Stellplätze"
        Me.RadioAbr2R3StpAnz.UseVisualStyleBackColor = False
        'RadioAbr2R3GarAnz
        Me.RadioAbr2R3GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3GarAnz.Location = New System.Drawing.Point(14, 283)
        Me.RadioAbr2R3GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3GarAnz.Name = "RadioAbr2R3GarAnz"
        Me.RadioAbr2R3GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3GarAnz.Size = New System.Drawing.Size(113, 25)
        Me.RadioAbr2R3GarAnz.TabIndex = 42
        Me.RadioAbr2R3GarAnz.TabStop = True
        Me.RadioAbr2R3GarAnz.Text = "Garagen"
        Me.RadioAbr2R3GarAnz.UseVisualStyleBackColor = False
        'RadioAbr2R3EhtAnz
        Me.RadioAbr2R3EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3EhtAnz.Location = New System.Drawing.Point(11, 234)
        Me.RadioAbr2R3EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3EhtAnz.Name = "RadioAbr2R3EhtAnz"
        Me.RadioAbr2R3EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3EhtAnz.Size = New System.Drawing.Size(123, 24)
        Me.RadioAbr2R3EhtAnz.TabIndex = 40
        Me.RadioAbr2R3EhtAnz.TabStop = True
        Me.RadioAbr2R3EhtAnz.Text = "Wohnungen"
        Me.RadioAbr2R3EhtAnz.UseVisualStyleBackColor = False
        'TxtAbr2R3Betr
        Me.TxtAbr2R3Betr.AcceptsReturn = True
        Me.TxtAbr2R3Betr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr2R3Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr2R3Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr2R3Betr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr2R3Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr2R3Betr.Location = New System.Drawing.Point(88, 55)
        Me.TxtAbr2R3Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAbr2R3Betr.MaxLength = 0
        Me.TxtAbr2R3Betr.Name = "TxtAbr2R3Betr"
        Me.TxtAbr2R3Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr2R3Betr.Size = New System.Drawing.Size(74, 25)
        Me.TxtAbr2R3Betr.TabIndex = 34
        Me.TxtAbr2R3Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'RadioAbr2R3Zus7
        Me.RadioAbr2R3Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus7.Location = New System.Drawing.Point(4, 477)
        Me.RadioAbr2R3Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus7.Name = "RadioAbr2R3Zus7"
        Me.RadioAbr2R3Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus7.Size = New System.Drawing.Size(141, 26)
        Me.RadioAbr2R3Zus7.TabIndex = 50
        Me.RadioAbr2R3Zus7.TabStop = True
        Me.RadioAbr2R3Zus7.Text = "Zus7"
        Me.RadioAbr2R3Zus7.UseVisualStyleBackColor = False
        'RadioAbr2R3Zus6
        Me.RadioAbr2R3Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus6.Location = New System.Drawing.Point(4, 456)
        Me.RadioAbr2R3Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus6.Name = "RadioAbr2R3Zus6"
        Me.RadioAbr2R3Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus6.Size = New System.Drawing.Size(137, 26)
        Me.RadioAbr2R3Zus6.TabIndex = 49
        Me.RadioAbr2R3Zus6.TabStop = True
        Me.RadioAbr2R3Zus6.Text = "Zus6"
        Me.RadioAbr2R3Zus6.UseVisualStyleBackColor = False
        'RadioAbr2R3Zus5
        Me.RadioAbr2R3Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus5.Location = New System.Drawing.Point(6, 430)
        Me.RadioAbr2R3Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus5.Name = "RadioAbr2R3Zus5"
        Me.RadioAbr2R3Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus5.Size = New System.Drawing.Size(119, 26)
        Me.RadioAbr2R3Zus5.TabIndex = 48
        Me.RadioAbr2R3Zus5.TabStop = True
        Me.RadioAbr2R3Zus5.Text = "Zus5"
        Me.RadioAbr2R3Zus5.UseVisualStyleBackColor = False
        'RadioAbr2R3Zus4
        Me.RadioAbr2R3Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus4.Location = New System.Drawing.Point(6, 406)
        Me.RadioAbr2R3Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus4.Name = "RadioAbr2R3Zus4"
        Me.RadioAbr2R3Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus4.Size = New System.Drawing.Size(125, 26)
        Me.RadioAbr2R3Zus4.TabIndex = 47
        Me.RadioAbr2R3Zus4.TabStop = True
        Me.RadioAbr2R3Zus4.Text = "Zus4"
        Me.RadioAbr2R3Zus4.UseVisualStyleBackColor = False
        'RadioAbr2R3Zus3
        Me.RadioAbr2R3Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus3.Location = New System.Drawing.Point(4, 380)
        Me.RadioAbr2R3Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus3.Name = "RadioAbr2R3Zus3"
        Me.RadioAbr2R3Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus3.Size = New System.Drawing.Size(117, 26)
        Me.RadioAbr2R3Zus3.TabIndex = 46
        Me.RadioAbr2R3Zus3.TabStop = True
        Me.RadioAbr2R3Zus3.Text = "Zus3"
        Me.RadioAbr2R3Zus3.UseVisualStyleBackColor = False
        'RadioAbr2R3Zus2
        Me.RadioAbr2R3Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus2.Location = New System.Drawing.Point(4, 359)
        Me.RadioAbr2R3Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus2.Name = "RadioAbr2R3Zus2"
        Me.RadioAbr2R3Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus2.Size = New System.Drawing.Size(131, 26)
        Me.RadioAbr2R3Zus2.TabIndex = 45
        Me.RadioAbr2R3Zus2.TabStop = True
        Me.RadioAbr2R3Zus2.Text = "Zus2"
        Me.RadioAbr2R3Zus2.UseVisualStyleBackColor = False
        'RadioAbr2R3Zus1
        Me.RadioAbr2R3Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3Zus1.Location = New System.Drawing.Point(10, 335)
        Me.RadioAbr2R3Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3Zus1.Name = "RadioAbr2R3Zus1"
        Me.RadioAbr2R3Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3Zus1.Size = New System.Drawing.Size(139, 26)
        Me.RadioAbr2R3Zus1.TabIndex = 44
        Me.RadioAbr2R3Zus1.TabStop = True
        Me.RadioAbr2R3Zus1.Text = "Zus1"
        Me.RadioAbr2R3Zus1.UseVisualStyleBackColor = False
        'RadioAbr2R3QM
        Me.RadioAbr2R3QM.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3QM.Location = New System.Drawing.Point(10, 256)
        Me.RadioAbr2R3QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3QM.Name = "RadioAbr2R3QM"
        Me.RadioAbr2R3QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3QM.Size = New System.Drawing.Size(119, 26)
        Me.RadioAbr2R3QM.TabIndex = 41
        Me.RadioAbr2R3QM.TabStop = True
        Me.RadioAbr2R3QM.Text = "QM-Fläche"
        Me.RadioAbr2R3QM.UseVisualStyleBackColor = False
        'RadioAbr2R3GA5
        Me.RadioAbr2R3GA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3GA5.Location = New System.Drawing.Point(11, 208)
        Me.RadioAbr2R3GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3GA5.Name = "RadioAbr2R3GA5"
        Me.RadioAbr2R3GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3GA5.Size = New System.Drawing.Size(135, 26)
        Me.RadioAbr2R3GA5.TabIndex = 39
        Me.RadioAbr2R3GA5.TabStop = True
        Me.RadioAbr2R3GA5.Text = "GA5"
        Me.RadioAbr2R3GA5.UseVisualStyleBackColor = False
        'RadioAbr2R3GA4
        Me.RadioAbr2R3GA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3GA4.Location = New System.Drawing.Point(11, 183)
        Me.RadioAbr2R3GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3GA4.Name = "RadioAbr2R3GA4"
        Me.RadioAbr2R3GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3GA4.Size = New System.Drawing.Size(117, 26)
        Me.RadioAbr2R3GA4.TabIndex = 38
        Me.RadioAbr2R3GA4.TabStop = True
        Me.RadioAbr2R3GA4.Text = "GA4"
        Me.RadioAbr2R3GA4.UseVisualStyleBackColor = False
        'RadioAbr2R3GA3
        Me.RadioAbr2R3GA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3GA3.Location = New System.Drawing.Point(11, 159)
        Me.RadioAbr2R3GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3GA3.Name = "RadioAbr2R3GA3"
        Me.RadioAbr2R3GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3GA3.Size = New System.Drawing.Size(123, 26)
        Me.RadioAbr2R3GA3.TabIndex = 37
        Me.RadioAbr2R3GA3.TabStop = True
        Me.RadioAbr2R3GA3.Text = "GA3"
        Me.RadioAbr2R3GA3.UseVisualStyleBackColor = False
        'RadioAbr2R3GA2
        Me.RadioAbr2R3GA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3GA2.Location = New System.Drawing.Point(8, 133)
        Me.RadioAbr2R3GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3GA2.Name = "RadioAbr2R3GA2"
        Me.RadioAbr2R3GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3GA2.Size = New System.Drawing.Size(131, 26)
        Me.RadioAbr2R3GA2.TabIndex = 36
        Me.RadioAbr2R3GA2.TabStop = True
        Me.RadioAbr2R3GA2.Text = "GA2"
        Me.RadioAbr2R3GA2.UseVisualStyleBackColor = False
        'RadioAbr2R3GA1
        Me.RadioAbr2R3GA1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R3GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R3GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R3GA1.Location = New System.Drawing.Point(8, 106)
        Me.RadioAbr2R3GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R3GA1.Name = "RadioAbr2R3GA1"
        Me.RadioAbr2R3GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R3GA1.Size = New System.Drawing.Size(129, 26)
        Me.RadioAbr2R3GA1.TabIndex = 35
        Me.RadioAbr2R3GA1.TabStop = True
        Me.RadioAbr2R3GA1.Text = "GA1"
        Me.RadioAbr2R3GA1.UseVisualStyleBackColor = False
        'LblAbr2R3Name
        Me.LblAbr2R3Name.BackColor = System.Drawing.Color.White
        Me.LblAbr2R3Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R3Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R3Name.ForeColor = System.Drawing.Color.Black
        Me.LblAbr2R3Name.Location = New System.Drawing.Point(18, 26)
        Me.LblAbr2R3Name.Name = "LblAbr2R3Name"
        Me.LblAbr2R3Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R3Name.Size = New System.Drawing.Size(99, 20)
        Me.LblAbr2R3Name.TabIndex = 80
        Me.LblAbr2R3Name.Text = "Name Rückl. 3"
        Me.LblAbr2R3Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblAbr2R3Auft
        Me.LblAbr2R3Auft.BackColor = System.Drawing.Color.White
        Me.LblAbr2R3Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R3Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R3Auft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr2R3Auft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R3Auft.Location = New System.Drawing.Point(4, 81)
        Me.LblAbr2R3Auft.Name = "LblAbr2R3Auft"
        Me.LblAbr2R3Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R3Auft.Size = New System.Drawing.Size(123, 26)
        Me.LblAbr2R3Auft.TabIndex = 76
        Me.LblAbr2R3Auft.Text = "Aufteilung nach:"
        'LblAbr2R3Betr
        Me.LblAbr2R3Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr2R3Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R3Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R3Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R3Betr.Location = New System.Drawing.Point(8, 52)
        Me.LblAbr2R3Betr.Name = "LblAbr2R3Betr"
        Me.LblAbr2R3Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R3Betr.Size = New System.Drawing.Size(74, 21)
        Me.LblAbr2R3Betr.TabIndex = 71
        Me.LblAbr2R3Betr.Text = "Summe "
        Me.LblAbr2R3Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'GroupAbr2R2
        Me.GroupAbr2R2.BackColor = System.Drawing.Color.White
        Me.GroupAbr2R2.Controls.Add(Me.LblAbr2R2NameHilfe)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2StpAnz)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2GarAnz)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2EhtAnz)
        Me.GroupAbr2R2.Controls.Add(Me.TxtAbr2R2Betr)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus7)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus6)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus5)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus4)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus3)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus2)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2Zus1)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2QM)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2GA5)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2GA4)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2GA3)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2GA2)
        Me.GroupAbr2R2.Controls.Add(Me.RadioAbr2R2GA1)
        Me.GroupAbr2R2.Controls.Add(Me.LblAbr2R2Name)
        Me.GroupAbr2R2.Controls.Add(Me.LblAbr2R2Auft)
        Me.GroupAbr2R2.Controls.Add(Me.LblAbr2R2Betr)
        Me.GroupAbr2R2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr2R2.Location = New System.Drawing.Point(218, 126)
        Me.GroupAbr2R2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R2.Name = "GroupAbr2R2"
        Me.GroupAbr2R2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr2R2.Size = New System.Drawing.Size(187, 496)
        Me.GroupAbr2R2.TabIndex = 69
        Me.GroupAbr2R2.TabStop = False
        Me.GroupAbr2R2.Text = "Rücklagen-Zuführung"
        'LblAbr2R2NameHilfe
        Me.LblAbr2R2NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R2NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr2R2NameHilfe.Location = New System.Drawing.Point(140, 28)
        Me.LblAbr2R2NameHilfe.Name = "LblAbr2R2NameHilfe"
        Me.LblAbr2R2NameHilfe.Size = New System.Drawing.Size(35, 17)
        Me.LblAbr2R2NameHilfe.TabIndex = 80
        Me.LblAbr2R2NameHilfe.Text = "?"
        Me.LblAbr2R2NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'RadioAbr2R2StpAnz
        Me.RadioAbr2R2StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2StpAnz.Location = New System.Drawing.Point(8, 309)
        Me.RadioAbr2R2StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2StpAnz.Name = "RadioAbr2R2StpAnz"
        Me.RadioAbr2R2StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2StpAnz.Size = New System.Drawing.Size(135, 25)
        Me.RadioAbr2R2StpAnz.TabIndex = 26
        Me.RadioAbr2R2StpAnz.TabStop = True
        Me.RadioAbr2R2StpAnz.Text = "Stellplätze"
        Me.RadioAbr2R2StpAnz.UseVisualStyleBackColor = False
        'RadioAbr2R2GarAnz
        Me.RadioAbr2R2GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2GarAnz.Location = New System.Drawing.Point(6, 283)
        Me.RadioAbr2R2GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2GarAnz.Name = "RadioAbr2R2GarAnz"
        Me.RadioAbr2R2GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2GarAnz.Size = New System.Drawing.Size(141, 23)
        Me.RadioAbr2R2GarAnz.TabIndex = 25
        Me.RadioAbr2R2GarAnz.TabStop = True
        Me.RadioAbr2R2GarAnz.Text = "Garagen"
        Me.RadioAbr2R2GarAnz.UseVisualStyleBackColor = False
        'RadioAbr2R2EhtAnz
        Me.RadioAbr2R2EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2EhtAnz.Location = New System.Drawing.Point(4, 238)
        Me.RadioAbr2R2EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2EhtAnz.Name = "RadioAbr2R2EhtAnz"
        Me.RadioAbr2R2EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2EhtAnz.Size = New System.Drawing.Size(133, 18)
        Me.RadioAbr2R2EhtAnz.TabIndex = 23
        Me.RadioAbr2R2EhtAnz.TabStop = True
        Me.RadioAbr2R2EhtAnz.Text = "Wohnungen"
        Me.RadioAbr2R2EhtAnz.UseVisualStyleBackColor = False
        'TxtAbr2R2Betr
        Me.TxtAbr2R2Betr.AcceptsReturn = True
        Me.TxtAbr2R2Betr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr2R2Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr2R2Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr2R2Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr2R2Betr.Location = New System.Drawing.Point(106, 52)
        Me.TxtAbr2R2Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAbr2R2Betr.MaxLength = 0
        Me.TxtAbr2R2Betr.Name = "TxtAbr2R2Betr"
        Me.TxtAbr2R2Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr2R2Betr.Size = New System.Drawing.Size(75, 27)
        Me.TxtAbr2R2Betr.TabIndex = 17
        Me.TxtAbr2R2Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'RadioAbr2R2Zus7
        Me.RadioAbr2R2Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus7.Location = New System.Drawing.Point(8, 480)
        Me.RadioAbr2R2Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus7.Name = "RadioAbr2R2Zus7"
        Me.RadioAbr2R2Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus7.Size = New System.Drawing.Size(161, 26)
        Me.RadioAbr2R2Zus7.TabIndex = 33
        Me.RadioAbr2R2Zus7.TabStop = True
        Me.RadioAbr2R2Zus7.Text = "Zus7"
        Me.RadioAbr2R2Zus7.UseVisualStyleBackColor = False
        'RadioAbr2R2Zus6
        Me.RadioAbr2R2Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioAbr2R2Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus6.Location = New System.Drawing.Point(4, 463)
        Me.RadioAbr2R2Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus6.Name = "RadioAbr2R2Zus6"
        Me.RadioAbr2R2Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus6.Size = New System.Drawing.Size(145, 20)
        Me.RadioAbr2R2Zus6.TabIndex = 32
        Me.RadioAbr2R2Zus6.TabStop = True
        Me.RadioAbr2R2Zus6.Text = "Zus6"
        Me.RadioAbr2R2Zus6.UseVisualStyleBackColor = False
        'RadioAbr2R2Zus5
        Me.RadioAbr2R2Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus5.Location = New System.Drawing.Point(6, 437)
        Me.RadioAbr2R2Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus5.Name = "RadioAbr2R2Zus5"
        Me.RadioAbr2R2Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus5.Size = New System.Drawing.Size(139, 26)
        Me.RadioAbr2R2Zus5.TabIndex = 31
        Me.RadioAbr2R2Zus5.TabStop = True
        Me.RadioAbr2R2Zus5.Text = "Zus5"
        Me.RadioAbr2R2Zus5.UseVisualStyleBackColor = False
        'RadioAbr2R2Zus4
        Me.RadioAbr2R2Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus4.Location = New System.Drawing.Point(4, 413)
        Me.RadioAbr2R2Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus4.Name = "RadioAbr2R2Zus4"
        Me.RadioAbr2R2Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus4.Size = New System.Drawing.Size(129, 26)
        Me.RadioAbr2R2Zus4.TabIndex = 30
        Me.RadioAbr2R2Zus4.TabStop = True
        Me.RadioAbr2R2Zus4.Text = "Zus4"
        Me.RadioAbr2R2Zus4.UseVisualStyleBackColor = False
        'RadioAbr2R2Zus3
        Me.RadioAbr2R2Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus3.Location = New System.Drawing.Point(6, 390)
        Me.RadioAbr2R2Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus3.Name = "RadioAbr2R2Zus3"
        Me.RadioAbr2R2Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus3.Size = New System.Drawing.Size(135, 26)
        Me.RadioAbr2R2Zus3.TabIndex = 29
        Me.RadioAbr2R2Zus3.TabStop = True
        Me.RadioAbr2R2Zus3.Text = "Zus3"
        Me.RadioAbr2R2Zus3.UseVisualStyleBackColor = False
        'RadioAbr2R2Zus2
        Me.RadioAbr2R2Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus2.Location = New System.Drawing.Point(4, 366)
        Me.RadioAbr2R2Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus2.Name = "RadioAbr2R2Zus2"
        Me.RadioAbr2R2Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus2.Size = New System.Drawing.Size(147, 26)
        Me.RadioAbr2R2Zus2.TabIndex = 28
        Me.RadioAbr2R2Zus2.TabStop = True
        Me.RadioAbr2R2Zus2.Text = "Zus2"
        Me.RadioAbr2R2Zus2.UseVisualStyleBackColor = False
        'RadioAbr2R2Zus1
        Me.RadioAbr2R2Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2Zus1.Location = New System.Drawing.Point(6, 337)
        Me.RadioAbr2R2Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2Zus1.Name = "RadioAbr2R2Zus1"
        Me.RadioAbr2R2Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2Zus1.Size = New System.Drawing.Size(145, 26)
        Me.RadioAbr2R2Zus1.TabIndex = 27
        Me.RadioAbr2R2Zus1.TabStop = True
        Me.RadioAbr2R2Zus1.Text = "Zus1"
        Me.RadioAbr2R2Zus1.UseVisualStyleBackColor = False
        'RadioAbr2R2QM
        Me.RadioAbr2R2QM.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2QM.Location = New System.Drawing.Point(4, 259)
        Me.RadioAbr2R2QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2QM.Name = "RadioAbr2R2QM"
        Me.RadioAbr2R2QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2QM.Size = New System.Drawing.Size(163, 21)
        Me.RadioAbr2R2QM.TabIndex = 24
        Me.RadioAbr2R2QM.TabStop = True
        Me.RadioAbr2R2QM.Text = "QM-Fläche"
        Me.RadioAbr2R2QM.UseVisualStyleBackColor = False
        'RadioAbr2R2GA5
        Me.RadioAbr2R2GA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2GA5.Location = New System.Drawing.Point(4, 214)
        Me.RadioAbr2R2GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2GA5.Name = "RadioAbr2R2GA5"
        Me.RadioAbr2R2GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2GA5.Size = New System.Drawing.Size(165, 20)
        Me.RadioAbr2R2GA5.TabIndex = 22
        Me.RadioAbr2R2GA5.TabStop = True
        Me.RadioAbr2R2GA5.Text = "GA5"
        Me.RadioAbr2R2GA5.UseVisualStyleBackColor = False
        'RadioAbr2R2GA4
        Me.RadioAbr2R2GA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2GA4.Location = New System.Drawing.Point(4, 190)
        Me.RadioAbr2R2GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2GA4.Name = "RadioAbr2R2GA4"
        Me.RadioAbr2R2GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2GA4.Size = New System.Drawing.Size(171, 26)
        Me.RadioAbr2R2GA4.TabIndex = 21
        Me.RadioAbr2R2GA4.TabStop = True
        Me.RadioAbr2R2GA4.Text = "GA4"
        Me.RadioAbr2R2GA4.UseVisualStyleBackColor = False
        'RadioAbr2R2GA3
        Me.RadioAbr2R2GA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2GA3.Location = New System.Drawing.Point(4, 166)
        Me.RadioAbr2R2GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2GA3.Name = "RadioAbr2R2GA3"
        Me.RadioAbr2R2GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2GA3.Size = New System.Drawing.Size(167, 26)
        Me.RadioAbr2R2GA3.TabIndex = 20
        Me.RadioAbr2R2GA3.TabStop = True
        Me.RadioAbr2R2GA3.Text = "GA3"
        Me.RadioAbr2R2GA3.UseVisualStyleBackColor = False
        'RadioAbr2R2GA2
        Me.RadioAbr2R2GA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2GA2.Location = New System.Drawing.Point(4, 145)
        Me.RadioAbr2R2GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2GA2.Name = "RadioAbr2R2GA2"
        Me.RadioAbr2R2GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2GA2.Size = New System.Drawing.Size(157, 26)
        Me.RadioAbr2R2GA2.TabIndex = 19
        Me.RadioAbr2R2GA2.TabStop = True
        Me.RadioAbr2R2GA2.Text = "GA2"
        Me.RadioAbr2R2GA2.UseVisualStyleBackColor = False
        'RadioAbr2R2GA1
        Me.RadioAbr2R2GA1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R2GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R2GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R2GA1.Location = New System.Drawing.Point(2, 119)
        Me.RadioAbr2R2GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R2GA1.Name = "RadioAbr2R2GA1"
        Me.RadioAbr2R2GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R2GA1.Size = New System.Drawing.Size(169, 26)
        Me.RadioAbr2R2GA1.TabIndex = 18
        Me.RadioAbr2R2GA1.TabStop = True
        Me.RadioAbr2R2GA1.Text = "GA1"
        Me.RadioAbr2R2GA1.UseVisualStyleBackColor = False
        'LblAbr2R2Name
        Me.LblAbr2R2Name.BackColor = System.Drawing.Color.White
        Me.LblAbr2R2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R2Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R2Name.ForeColor = System.Drawing.Color.Black
        Me.LblAbr2R2Name.Location = New System.Drawing.Point(18, 26)
        Me.LblAbr2R2Name.Name = "LblAbr2R2Name"
        Me.LblAbr2R2Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R2Name.Size = New System.Drawing.Size(119, 20)
        Me.LblAbr2R2Name.TabIndex = 79
        Me.LblAbr2R2Name.Text = "Name Rückl. 2"
        Me.LblAbr2R2Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblAbr2R2Auft
        Me.LblAbr2R2Auft.BackColor = System.Drawing.Color.White
        Me.LblAbr2R2Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R2Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R2Auft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R2Auft.Location = New System.Drawing.Point(4, 90)
        Me.LblAbr2R2Auft.Name = "LblAbr2R2Auft"
        Me.LblAbr2R2Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R2Auft.Size = New System.Drawing.Size(157, 26)
        Me.LblAbr2R2Auft.TabIndex = 75
        Me.LblAbr2R2Auft.Text = "Aufteilung nach:"
        'LblAbr2R2Betr
        Me.LblAbr2R2Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr2R2Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R2Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R2Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R2Betr.Location = New System.Drawing.Point(6, 55)
        Me.LblAbr2R2Betr.Name = "LblAbr2R2Betr"
        Me.LblAbr2R2Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R2Betr.Size = New System.Drawing.Size(94, 21)
        Me.LblAbr2R2Betr.TabIndex = 73
        Me.LblAbr2R2Betr.Text = "Summe"
        Me.LblAbr2R2Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'GroupAbr2R1
        Me.GroupAbr2R1.BackColor = System.Drawing.Color.White
        Me.GroupAbr2R1.Controls.Add(Me.LblAbr2R1NameHilfe)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1StpAnz)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1GarAnz)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1EhtAnz)
        Me.GroupAbr2R1.Controls.Add(Me.TxtAbr2R1Betr)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus7)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus6)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus5)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus4)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus3)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus2)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1Zus1)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1GA5)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1GA4)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1GA3)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1GA2)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1GA1)
        Me.GroupAbr2R1.Controls.Add(Me.RadioAbr2R1QM)
        Me.GroupAbr2R1.Controls.Add(Me.LblAbr2R1Name)
        Me.GroupAbr2R1.Controls.Add(Me.LblAbr2R1Auft)
        Me.GroupAbr2R1.Controls.Add(Me.LblAbr2R1Betr)
        Me.GroupAbr2R1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr2R1.Location = New System.Drawing.Point(4, 109)
        Me.GroupAbr2R1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R1.Name = "GroupAbr2R1"
        Me.GroupAbr2R1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupAbr2R1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr2R1.Size = New System.Drawing.Size(186, 523)
        Me.GroupAbr2R1.TabIndex = 68
        Me.GroupAbr2R1.TabStop = False
        Me.GroupAbr2R1.Text = "Rücklagen-Zuführung"
        'LblAbr2R1NameHilfe
        Me.LblAbr2R1NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R1NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr2R1NameHilfe.Location = New System.Drawing.Point(125, 25)
        Me.LblAbr2R1NameHilfe.Name = "LblAbr2R1NameHilfe"
        Me.LblAbr2R1NameHilfe.Size = New System.Drawing.Size(26, 20)
        Me.LblAbr2R1NameHilfe.TabIndex = 79
        Me.LblAbr2R1NameHilfe.Text = "?"
        Me.LblAbr2R1NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'RadioAbr2R1StpAnz
        Me.RadioAbr2R1StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1StpAnz.Location = New System.Drawing.Point(6, 311)
        Me.RadioAbr2R1StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1StpAnz.Name = "RadioAbr2R1StpAnz"
        Me.RadioAbr2R1StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1StpAnz.Size = New System.Drawing.Size(121, 20)
        Me.RadioAbr2R1StpAnz.TabIndex = 9
        Me.RadioAbr2R1StpAnz.TabStop = True
        Me.RadioAbr2R1StpAnz.Text = "Stellplätze"
        Me.RadioAbr2R1StpAnz.UseVisualStyleBackColor = False
        'RadioAbr2R1GarAnz
        Me.RadioAbr2R1GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1GarAnz.Location = New System.Drawing.Point(4, 283)
        Me.RadioAbr2R1GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1GarAnz.Name = "RadioAbr2R1GarAnz"
        Me.RadioAbr2R1GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1GarAnz.Size = New System.Drawing.Size(105, 20)
        Me.RadioAbr2R1GarAnz.TabIndex = 8
        Me.RadioAbr2R1GarAnz.TabStop = True
        Me.RadioAbr2R1GarAnz.Text = "Garagen"
        Me.RadioAbr2R1GarAnz.UseVisualStyleBackColor = False
        'RadioAbr2R1EhtAnz
        Me.RadioAbr2R1EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1EhtAnz.Location = New System.Drawing.Point(4, 238)
        Me.RadioAbr2R1EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1EhtAnz.Name = "RadioAbr2R1EhtAnz"
        Me.RadioAbr2R1EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1EhtAnz.Size = New System.Drawing.Size(139, 24)
        Me.RadioAbr2R1EhtAnz.TabIndex = 6
        Me.RadioAbr2R1EhtAnz.TabStop = True
        Me.RadioAbr2R1EhtAnz.Text = "Wohnungen"
        Me.RadioAbr2R1EhtAnz.UseVisualStyleBackColor = False
        'TxtAbr2R1Betr
        Me.TxtAbr2R1Betr.AcceptsReturn = True
        Me.TxtAbr2R1Betr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr2R1Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr2R1Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr2R1Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr2R1Betr.Location = New System.Drawing.Point(86, 57)
        Me.TxtAbr2R1Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAbr2R1Betr.MaxLength = 0
        Me.TxtAbr2R1Betr.Name = "TxtAbr2R1Betr"
        Me.TxtAbr2R1Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr2R1Betr.Size = New System.Drawing.Size(65, 27)
        Me.TxtAbr2R1Betr.TabIndex = 0
        Me.TxtAbr2R1Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'RadioAbr2R1Zus7
        Me.RadioAbr2R1Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus7.Location = New System.Drawing.Point(6, 480)
        Me.RadioAbr2R1Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus7.Name = "RadioAbr2R1Zus7"
        Me.RadioAbr2R1Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus7.Size = New System.Drawing.Size(119, 26)
        Me.RadioAbr2R1Zus7.TabIndex = 16
        Me.RadioAbr2R1Zus7.TabStop = True
        Me.RadioAbr2R1Zus7.Text = "Zus7"
        Me.RadioAbr2R1Zus7.UseVisualStyleBackColor = False
        'RadioAbr2R1Zus6
        Me.RadioAbr2R1Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus6.Location = New System.Drawing.Point(8, 454)
        Me.RadioAbr2R1Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus6.Name = "RadioAbr2R1Zus6"
        Me.RadioAbr2R1Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus6.Size = New System.Drawing.Size(129, 26)
        Me.RadioAbr2R1Zus6.TabIndex = 15
        Me.RadioAbr2R1Zus6.TabStop = True
        Me.RadioAbr2R1Zus6.Text = "Zus6"
        Me.RadioAbr2R1Zus6.UseVisualStyleBackColor = False
        'RadioAbr2R1Zus5
        Me.RadioAbr2R1Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus5.Location = New System.Drawing.Point(8, 428)
        Me.RadioAbr2R1Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus5.Name = "RadioAbr2R1Zus5"
        Me.RadioAbr2R1Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus5.Size = New System.Drawing.Size(111, 26)
        Me.RadioAbr2R1Zus5.TabIndex = 14
        Me.RadioAbr2R1Zus5.TabStop = True
        Me.RadioAbr2R1Zus5.Text = "Zus5"
        Me.RadioAbr2R1Zus5.UseVisualStyleBackColor = False
        'RadioAbr2R1Zus4
        Me.RadioAbr2R1Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus4.Location = New System.Drawing.Point(6, 404)
        Me.RadioAbr2R1Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus4.Name = "RadioAbr2R1Zus4"
        Me.RadioAbr2R1Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus4.Size = New System.Drawing.Size(119, 26)
        Me.RadioAbr2R1Zus4.TabIndex = 13
        Me.RadioAbr2R1Zus4.TabStop = True
        Me.RadioAbr2R1Zus4.Text = "Zus4"
        Me.RadioAbr2R1Zus4.UseVisualStyleBackColor = False
        'RadioAbr2R1Zus3
        Me.RadioAbr2R1Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioAbr2R1Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus3.Location = New System.Drawing.Point(6, 380)
        Me.RadioAbr2R1Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus3.Name = "RadioAbr2R1Zus3"
        Me.RadioAbr2R1Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus3.Size = New System.Drawing.Size(123, 26)
        Me.RadioAbr2R1Zus3.TabIndex = 12
        Me.RadioAbr2R1Zus3.TabStop = True
        Me.RadioAbr2R1Zus3.Text = "Zus3"
        Me.RadioAbr2R1Zus3.UseVisualStyleBackColor = False
        'RadioAbr2R1Zus2
        Me.RadioAbr2R1Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus2.Location = New System.Drawing.Point(8, 354)
        Me.RadioAbr2R1Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus2.Name = "RadioAbr2R1Zus2"
        Me.RadioAbr2R1Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus2.Size = New System.Drawing.Size(115, 26)
        Me.RadioAbr2R1Zus2.TabIndex = 11
        Me.RadioAbr2R1Zus2.TabStop = True
        Me.RadioAbr2R1Zus2.Text = "Zus2"
        Me.RadioAbr2R1Zus2.UseVisualStyleBackColor = False
        'RadioAbr2R1Zus1
        Me.RadioAbr2R1Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1Zus1.Location = New System.Drawing.Point(6, 335)
        Me.RadioAbr2R1Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1Zus1.Name = "RadioAbr2R1Zus1"
        Me.RadioAbr2R1Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1Zus1.Size = New System.Drawing.Size(135, 18)
        Me.RadioAbr2R1Zus1.TabIndex = 10
        Me.RadioAbr2R1Zus1.TabStop = True
        Me.RadioAbr2R1Zus1.Text = "Zus1"
        Me.RadioAbr2R1Zus1.UseVisualStyleBackColor = False
        'RadioAbr2R1GA5
        Me.RadioAbr2R1GA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1GA5.Location = New System.Drawing.Point(4, 207)
        Me.RadioAbr2R1GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1GA5.Name = "RadioAbr2R1GA5"
        Me.RadioAbr2R1GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1GA5.Size = New System.Drawing.Size(101, 20)
        Me.RadioAbr2R1GA5.TabIndex = 5
        Me.RadioAbr2R1GA5.TabStop = True
        Me.RadioAbr2R1GA5.Text = "GA5"
        Me.RadioAbr2R1GA5.UseVisualStyleBackColor = False
        'RadioAbr2R1GA4
        Me.RadioAbr2R1GA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1GA4.Location = New System.Drawing.Point(4, 183)
        Me.RadioAbr2R1GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1GA4.Name = "RadioAbr2R1GA4"
        Me.RadioAbr2R1GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1GA4.Size = New System.Drawing.Size(113, 26)
        Me.RadioAbr2R1GA4.TabIndex = 4
        Me.RadioAbr2R1GA4.TabStop = True
        Me.RadioAbr2R1GA4.Text = "GA4"
        Me.RadioAbr2R1GA4.UseVisualStyleBackColor = False
        'RadioAbr2R1GA3
        Me.RadioAbr2R1GA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1GA3.Location = New System.Drawing.Point(4, 157)
        Me.RadioAbr2R1GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1GA3.Name = "RadioAbr2R1GA3"
        Me.RadioAbr2R1GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1GA3.Size = New System.Drawing.Size(97, 26)
        Me.RadioAbr2R1GA3.TabIndex = 3
        Me.RadioAbr2R1GA3.TabStop = True
        Me.RadioAbr2R1GA3.Text = "GA3"
        Me.RadioAbr2R1GA3.UseVisualStyleBackColor = False
        'RadioAbr2R1GA2
        Me.RadioAbr2R1GA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1GA2.Location = New System.Drawing.Point(4, 131)
        Me.RadioAbr2R1GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1GA2.Name = "RadioAbr2R1GA2"
        Me.RadioAbr2R1GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1GA2.Size = New System.Drawing.Size(125, 26)
        Me.RadioAbr2R1GA2.TabIndex = 2
        Me.RadioAbr2R1GA2.TabStop = True
        Me.RadioAbr2R1GA2.Text = "GA2"
        Me.RadioAbr2R1GA2.UseVisualStyleBackColor = False
        'RadioAbr2R1GA1
        Me.RadioAbr2R1GA1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1GA1.Location = New System.Drawing.Point(6, 104)
        Me.RadioAbr2R1GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1GA1.Name = "RadioAbr2R1GA1"
        Me.RadioAbr2R1GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1GA1.Size = New System.Drawing.Size(99, 26)
        Me.RadioAbr2R1GA1.TabIndex = 1
        Me.RadioAbr2R1GA1.TabStop = True
        Me.RadioAbr2R1GA1.Text = "GA1"
        Me.RadioAbr2R1GA1.UseVisualStyleBackColor = False
        'RadioAbr2R1QM
        Me.RadioAbr2R1QM.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr2R1QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr2R1QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr2R1QM.Location = New System.Drawing.Point(4, 256)
        Me.RadioAbr2R1QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioAbr2R1QM.Name = "RadioAbr2R1QM"
        Me.RadioAbr2R1QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr2R1QM.Size = New System.Drawing.Size(145, 26)
        Me.RadioAbr2R1QM.TabIndex = 7
        Me.RadioAbr2R1QM.TabStop = True
        Me.RadioAbr2R1QM.Text = "QM-Fläche"
        Me.RadioAbr2R1QM.UseVisualStyleBackColor = False
        'LblAbr2R1Name
        Me.LblAbr2R1Name.BackColor = System.Drawing.Color.White
        Me.LblAbr2R1Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R1Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R1Name.ForeColor = System.Drawing.Color.Black
        Me.LblAbr2R1Name.Location = New System.Drawing.Point(8, 26)
        Me.LblAbr2R1Name.Name = "LblAbr2R1Name"
        Me.LblAbr2R1Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R1Name.Size = New System.Drawing.Size(111, 27)
        Me.LblAbr2R1Name.TabIndex = 78
        Me.LblAbr2R1Name.Text = "Name Rückl. 1"
        Me.LblAbr2R1Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblAbr2R1Auft
        Me.LblAbr2R1Auft.BackColor = System.Drawing.Color.White
        Me.LblAbr2R1Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R1Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R1Auft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R1Auft.Location = New System.Drawing.Point(4, 83)
        Me.LblAbr2R1Auft.Name = "LblAbr2R1Auft"
        Me.LblAbr2R1Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R1Auft.Size = New System.Drawing.Size(133, 24)
        Me.LblAbr2R1Auft.TabIndex = 74
        Me.LblAbr2R1Auft.Text = "Aufteilung nach:"
        'LblAbr2R1Betr
        Me.LblAbr2R1Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr2R1Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr2R1Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2R1Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr2R1Betr.Location = New System.Drawing.Point(6, 57)
        Me.LblAbr2R1Betr.Name = "LblAbr2R1Betr"
        Me.LblAbr2R1Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2R1Betr.Size = New System.Drawing.Size(74, 19)
        Me.LblAbr2R1Betr.TabIndex = 72
        Me.LblAbr2R1Betr.Text = "Summe"
        Me.LblAbr2R1Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'LblAbr2Oben2
        Me.LblAbr2Oben2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr2Oben2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2Oben2.ForeColor = System.Drawing.Color.Black
        Me.LblAbr2Oben2.Location = New System.Drawing.Point(4, 76)
        Me.LblAbr2Oben2.Name = "LblAbr2Oben2"
        Me.LblAbr2Oben2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2Oben2.Size = New System.Drawing.Size(725, 29)
        Me.LblAbr2Oben2.TabIndex = 85
        Me.LblAbr2Oben2.Text = "LblAbr2Oben2"
        Me.LblAbr2Oben2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblAbr2Oben1
        Me.LblAbr2Oben1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr2Oben1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr2Oben1.ForeColor = System.Drawing.Color.Black
        Me.LblAbr2Oben1.Location = New System.Drawing.Point(4, 43)
        Me.LblAbr2Oben1.Name = "LblAbr2Oben1"
        Me.LblAbr2Oben1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr2Oben1.Size = New System.Drawing.Size(723, 22)
        Me.LblAbr2Oben1.TabIndex = 77
        Me.LblAbr2Oben1.Text = "LblAbr2Oben 1"
        Me.LblAbr2Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'MenuStrip2
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnzStObj, Me.MnuAbr2Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(770, 33)
        Me.MenuStrip2.TabIndex = 88
        'MnuAnzStObj
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 29)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        'MnuAbr2Ende
        Me.MnuAbr2Ende.Name = "MnuAbr2Ende"
        Me.MnuAbr2Ende.Size = New System.Drawing.Size(58, 29)
        Me.MnuAbr2Ende.Text = "Ende "
        'H5PAbr2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(859, 666)
        Me.Controls.Add(Me.ButtonAbr2Vor)
        Me.Controls.Add(Me.ButtonAbr2Zurueck)
        Me.Controls.Add(Me.GroupAbr2R4)
        Me.Controls.Add(Me.GroupAbr2R3)
        Me.Controls.Add(Me.GroupAbr2R2)
        Me.Controls.Add(Me.GroupAbr2R1)
        Me.Controls.Add(Me.LblAbr2Oben2)
        Me.Controls.Add(Me.LblAbr2Oben1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(115, 138)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "H5PAbr2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAbr2 Rücklagen"
        Me.GroupAbr2R4.ResumeLayout(False)
        Me.GroupAbr2R4.PerformLayout()
        Me.GroupAbr2R3.ResumeLayout(False)
        Me.GroupAbr2R3.PerformLayout()
        Me.GroupAbr2R2.ResumeLayout(False)
        Me.GroupAbr2R2.PerformLayout()
        Me.GroupAbr2R1.ResumeLayout(False)
        Me.GroupAbr2R1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
