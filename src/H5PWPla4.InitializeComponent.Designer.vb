Partial Class H5PWPla4
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonWPla4Zurueck = New System.Windows.Forms.Button()
        Me.ButtonWPla4Vor = New System.Windows.Forms.Button()
        Me.GroupWPla4R4 = New System.Windows.Forms.GroupBox()
        Me.LblWPla4R4NameHilfe = New System.Windows.Forms.Label()
        Me.RadioWPla4R4StpAnz = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4GarAnz = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4EhtAnz = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus3 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus2 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4Zus1 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4QM = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4GA5 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4GA4 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4GA3 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4GA2 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R4GA1 = New System.Windows.Forms.RadioButton()
        Me.TxtWPla4R4Betr = New System.Windows.Forms.TextBox()
        Me.LblWPla4R4Auft = New System.Windows.Forms.Label()
        Me.LblWPla4R4Betr = New System.Windows.Forms.Label()
        Me.LblWPla4R4Name = New System.Windows.Forms.Label()
        Me.GroupWPla4R3 = New System.Windows.Forms.GroupBox()
        Me.LblWPla4R3NameHilfe = New System.Windows.Forms.Label()
        Me.OptWPla4R3StpAnz = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3GarAnz = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3EhtAnz = New System.Windows.Forms.RadioButton()
        Me.TxtWPla4R3Betr = New System.Windows.Forms.TextBox()
        Me.RadioWPla4R3Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R3Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R3Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R3Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R3Zus3 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3Zus2 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3Zus1 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3QM = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3GA5 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3GA4 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3GA3 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3GA2 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R3GA1 = New System.Windows.Forms.RadioButton()
        Me.LblWPla4R3Name = New System.Windows.Forms.Label()
        Me.LblWPla4R3Auft = New System.Windows.Forms.Label()
        Me.LblWPla4R3Betr = New System.Windows.Forms.Label()
        Me.GroupWPla4R2 = New System.Windows.Forms.GroupBox()
        Me.LblWPla4R2NameHilfe = New System.Windows.Forms.Label()
        Me.OptWPla4R2StpAnz = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2GarAnz = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2EhtAnz = New System.Windows.Forms.RadioButton()
        Me.TxtWPla4R2Betr = New System.Windows.Forms.TextBox()
        Me.OptWPla4R2Zus7 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2Zus6 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2Zus5 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2Zus4 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2Zus3 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2Zus2 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2Zus1 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2QM = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2GA5 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2GA4 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2GA3 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2GA2 = New System.Windows.Forms.RadioButton()
        Me.OptWPla4R2GA1 = New System.Windows.Forms.RadioButton()
        Me.LblWPla4R2Name = New System.Windows.Forms.Label()
        Me.LblWPla4R2Auft = New System.Windows.Forms.Label()
        Me.LblWPla4R2Betr = New System.Windows.Forms.Label()
        Me.GroupWPla4R1 = New System.Windows.Forms.GroupBox()
        Me.LblWPla4R1NameHilfe = New System.Windows.Forms.Label()
        Me.RadioWPla4R1StpAnz = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1GarAnz = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1EhtAnz = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1GA5 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1GA4 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1GA3 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1GA2 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1GA1 = New System.Windows.Forms.RadioButton()
        Me.TxtWPla4R1Betr = New System.Windows.Forms.TextBox()
        Me.RadioWPla4R1Zus7 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1Zus6 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1Zus5 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1Zus4 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1Zus3 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1Zus2 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1Zus1 = New System.Windows.Forms.RadioButton()
        Me.RadioWPla4R1QM = New System.Windows.Forms.RadioButton()
        Me.LblWPla4R1Name = New System.Windows.Forms.Label()
        Me.LblWPla4R1Auft = New System.Windows.Forms.Label()
        Me.LblWPla4R1Betr = New System.Windows.Forms.Label()
        Me.LblWPla4Oben2 = New System.Windows.Forms.Label()
        Me.LblWPla4Oben1 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuWPla4Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupWPla4R4.SuspendLayout()
        Me.GroupWPla4R3.SuspendLayout()
        Me.GroupWPla4R2.SuspendLayout()
        Me.GroupWPla4R1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonWPla4Zurueck
        '
        Me.ButtonWPla4Zurueck.BackColor = System.Drawing.Color.White
        Me.ButtonWPla4Zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonWPla4Zurueck.ForeColor = System.Drawing.Color.Black
        Me.ButtonWPla4Zurueck.Location = New System.Drawing.Point(307, 620)
        Me.ButtonWPla4Zurueck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonWPla4Zurueck.Name = "ButtonWPla4Zurueck"
        Me.ButtonWPla4Zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonWPla4Zurueck.Size = New System.Drawing.Size(87, 24)
        Me.ButtonWPla4Zurueck.TabIndex = 87
        Me.ButtonWPla4Zurueck.Text = " &zurück "
        Me.ButtonWPla4Zurueck.UseVisualStyleBackColor = False
        '
        'ButtonWPla4Vor
        '
        Me.ButtonWPla4Vor.BackColor = System.Drawing.Color.White
        Me.ButtonWPla4Vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonWPla4Vor.ForeColor = System.Drawing.Color.Black
        Me.ButtonWPla4Vor.Location = New System.Drawing.Point(421, 620)
        Me.ButtonWPla4Vor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonWPla4Vor.Name = "ButtonWPla4Vor"
        Me.ButtonWPla4Vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonWPla4Vor.Size = New System.Drawing.Size(115, 26)
        Me.ButtonWPla4Vor.TabIndex = 86
        Me.ButtonWPla4Vor.Text = "weiter"
        Me.ButtonWPla4Vor.UseVisualStyleBackColor = False
        '
        'GroupWPla4R4
        '
        Me.GroupWPla4R4.BackColor = System.Drawing.SystemColors.Window
        Me.GroupWPla4R4.Controls.Add(Me.LblWPla4R4NameHilfe)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4StpAnz)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4GarAnz)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4EhtAnz)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus7)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus6)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus5)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus4)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus3)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus2)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4Zus1)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4QM)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4GA5)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4GA4)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4GA3)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4GA2)
        Me.GroupWPla4R4.Controls.Add(Me.RadioWPla4R4GA1)
        Me.GroupWPla4R4.Controls.Add(Me.TxtWPla4R4Betr)
        Me.GroupWPla4R4.Controls.Add(Me.LblWPla4R4Auft)
        Me.GroupWPla4R4.Controls.Add(Me.LblWPla4R4Betr)
        Me.GroupWPla4R4.Controls.Add(Me.LblWPla4R4Name)
        Me.GroupWPla4R4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupWPla4R4.Location = New System.Drawing.Point(612, 83)
        Me.GroupWPla4R4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R4.Name = "GroupWPla4R4"
        Me.GroupWPla4R4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla4R4.Size = New System.Drawing.Size(188, 530)
        Me.GroupWPla4R4.TabIndex = 81
        Me.GroupWPla4R4.TabStop = False
        Me.GroupWPla4R4.Text = "Rücklagen-Zuführung"
        '
        'LblWPla4R4NameHilfe
        '
        Me.LblWPla4R4NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R4NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla4R4NameHilfe.Location = New System.Drawing.Point(123, 21)
        Me.LblWPla4R4NameHilfe.Name = "LblWPla4R4NameHilfe"
        Me.LblWPla4R4NameHilfe.Size = New System.Drawing.Size(39, 15)
        Me.LblWPla4R4NameHilfe.TabIndex = 85
        Me.LblWPla4R4NameHilfe.Text = "?"
        Me.LblWPla4R4NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioWPla4R4StpAnz
        '
        Me.RadioWPla4R4StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4StpAnz.Location = New System.Drawing.Point(6, 309)
        Me.RadioWPla4R4StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4StpAnz.Name = "RadioWPla4R4StpAnz"
        Me.RadioWPla4R4StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4StpAnz.Size = New System.Drawing.Size(111, 18)
        Me.RadioWPla4R4StpAnz.TabIndex = 60
        Me.RadioWPla4R4StpAnz.TabStop = True
        Me.RadioWPla4R4StpAnz.Text = "Stellplätze"
        Me.RadioWPla4R4StpAnz.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4GarAnz
        '
        Me.RadioWPla4R4GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4GarAnz.Location = New System.Drawing.Point(4, 285)
        Me.RadioWPla4R4GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4GarAnz.Name = "RadioWPla4R4GarAnz"
        Me.RadioWPla4R4GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4GarAnz.Size = New System.Drawing.Size(109, 18)
        Me.RadioWPla4R4GarAnz.TabIndex = 59
        Me.RadioWPla4R4GarAnz.TabStop = True
        Me.RadioWPla4R4GarAnz.Text = "Garagen"
        Me.RadioWPla4R4GarAnz.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4EhtAnz
        '
        Me.RadioWPla4R4EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4EhtAnz.Location = New System.Drawing.Point(6, 233)
        Me.RadioWPla4R4EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4EhtAnz.Name = "RadioWPla4R4EhtAnz"
        Me.RadioWPla4R4EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4EhtAnz.Size = New System.Drawing.Size(123, 20)
        Me.RadioWPla4R4EhtAnz.TabIndex = 57
        Me.RadioWPla4R4EhtAnz.TabStop = True
        Me.RadioWPla4R4EhtAnz.Text = "Wohnungen"
        Me.RadioWPla4R4EhtAnz.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus7
        '
        Me.RadioWPla4R4Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus7.Location = New System.Drawing.Point(10, 496)
        Me.RadioWPla4R4Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus7.Name = "RadioWPla4R4Zus7"
        Me.RadioWPla4R4Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus7.Size = New System.Drawing.Size(91, 26)
        Me.RadioWPla4R4Zus7.TabIndex = 67
        Me.RadioWPla4R4Zus7.TabStop = True
        Me.RadioWPla4R4Zus7.Text = "Zus7"
        Me.RadioWPla4R4Zus7.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus6
        '
        Me.RadioWPla4R4Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus6.Location = New System.Drawing.Point(8, 470)
        Me.RadioWPla4R4Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus6.Name = "RadioWPla4R4Zus6"
        Me.RadioWPla4R4Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus6.Size = New System.Drawing.Size(91, 19)
        Me.RadioWPla4R4Zus6.TabIndex = 66
        Me.RadioWPla4R4Zus6.TabStop = True
        Me.RadioWPla4R4Zus6.Text = "Zus6"
        Me.RadioWPla4R4Zus6.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus5
        '
        Me.RadioWPla4R4Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus5.Location = New System.Drawing.Point(10, 439)
        Me.RadioWPla4R4Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus5.Name = "RadioWPla4R4Zus5"
        Me.RadioWPla4R4Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus5.Size = New System.Drawing.Size(68, 24)
        Me.RadioWPla4R4Zus5.TabIndex = 65
        Me.RadioWPla4R4Zus5.TabStop = True
        Me.RadioWPla4R4Zus5.Text = "Zus5"
        Me.RadioWPla4R4Zus5.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus4
        '
        Me.RadioWPla4R4Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus4.Location = New System.Drawing.Point(8, 408)
        Me.RadioWPla4R4Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus4.Name = "RadioWPla4R4Zus4"
        Me.RadioWPla4R4Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus4.Size = New System.Drawing.Size(73, 24)
        Me.RadioWPla4R4Zus4.TabIndex = 64
        Me.RadioWPla4R4Zus4.TabStop = True
        Me.RadioWPla4R4Zus4.Text = "Zus4"
        Me.RadioWPla4R4Zus4.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus3
        '
        Me.RadioWPla4R4Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus3.Location = New System.Drawing.Point(6, 385)
        Me.RadioWPla4R4Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus3.Name = "RadioWPla4R4Zus3"
        Me.RadioWPla4R4Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus3.Size = New System.Drawing.Size(75, 21)
        Me.RadioWPla4R4Zus3.TabIndex = 63
        Me.RadioWPla4R4Zus3.TabStop = True
        Me.RadioWPla4R4Zus3.Text = "Zus3"
        Me.RadioWPla4R4Zus3.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus2
        '
        Me.RadioWPla4R4Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus2.Location = New System.Drawing.Point(6, 356)
        Me.RadioWPla4R4Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus2.Name = "RadioWPla4R4Zus2"
        Me.RadioWPla4R4Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus2.Size = New System.Drawing.Size(93, 19)
        Me.RadioWPla4R4Zus2.TabIndex = 62
        Me.RadioWPla4R4Zus2.TabStop = True
        Me.RadioWPla4R4Zus2.Text = "Zus2"
        Me.RadioWPla4R4Zus2.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4Zus1
        '
        Me.RadioWPla4R4Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4Zus1.Location = New System.Drawing.Point(8, 330)
        Me.RadioWPla4R4Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4Zus1.Name = "RadioWPla4R4Zus1"
        Me.RadioWPla4R4Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4Zus1.Size = New System.Drawing.Size(79, 17)
        Me.RadioWPla4R4Zus1.TabIndex = 61
        Me.RadioWPla4R4Zus1.TabStop = True
        Me.RadioWPla4R4Zus1.Text = "Zus1"
        Me.RadioWPla4R4Zus1.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4QM
        '
        Me.RadioWPla4R4QM.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4QM.Location = New System.Drawing.Point(4, 258)
        Me.RadioWPla4R4QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4QM.Name = "RadioWPla4R4QM"
        Me.RadioWPla4R4QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4QM.Size = New System.Drawing.Size(113, 20)
        Me.RadioWPla4R4QM.TabIndex = 58
        Me.RadioWPla4R4QM.TabStop = True
        Me.RadioWPla4R4QM.Text = "QM-Fläche"
        Me.RadioWPla4R4QM.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4GA5
        '
        Me.RadioWPla4R4GA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4GA5.Location = New System.Drawing.Point(12, 209)
        Me.RadioWPla4R4GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4GA5.Name = "RadioWPla4R4GA5"
        Me.RadioWPla4R4GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4GA5.Size = New System.Drawing.Size(91, 21)
        Me.RadioWPla4R4GA5.TabIndex = 56
        Me.RadioWPla4R4GA5.TabStop = True
        Me.RadioWPla4R4GA5.Text = "GA5"
        Me.RadioWPla4R4GA5.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4GA4
        '
        Me.RadioWPla4R4GA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4GA4.Location = New System.Drawing.Point(12, 185)
        Me.RadioWPla4R4GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4GA4.Name = "RadioWPla4R4GA4"
        Me.RadioWPla4R4GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4GA4.Size = New System.Drawing.Size(77, 18)
        Me.RadioWPla4R4GA4.TabIndex = 55
        Me.RadioWPla4R4GA4.TabStop = True
        Me.RadioWPla4R4GA4.Text = "GA4"
        Me.RadioWPla4R4GA4.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4GA3
        '
        Me.RadioWPla4R4GA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4GA3.Location = New System.Drawing.Point(10, 162)
        Me.RadioWPla4R4GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4GA3.Name = "RadioWPla4R4GA3"
        Me.RadioWPla4R4GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4GA3.Size = New System.Drawing.Size(71, 21)
        Me.RadioWPla4R4GA3.TabIndex = 54
        Me.RadioWPla4R4GA3.TabStop = True
        Me.RadioWPla4R4GA3.Text = "GA3"
        Me.RadioWPla4R4GA3.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4GA2
        '
        Me.RadioWPla4R4GA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4GA2.Location = New System.Drawing.Point(10, 128)
        Me.RadioWPla4R4GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4GA2.Name = "RadioWPla4R4GA2"
        Me.RadioWPla4R4GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4GA2.Size = New System.Drawing.Size(57, 26)
        Me.RadioWPla4R4GA2.TabIndex = 53
        Me.RadioWPla4R4GA2.TabStop = True
        Me.RadioWPla4R4GA2.Text = "GA2"
        Me.RadioWPla4R4GA2.UseVisualStyleBackColor = False
        '
        'RadioWPla4R4GA1
        '
        Me.RadioWPla4R4GA1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R4GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R4GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R4GA1.Location = New System.Drawing.Point(14, 104)
        Me.RadioWPla4R4GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R4GA1.Name = "RadioWPla4R4GA1"
        Me.RadioWPla4R4GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R4GA1.Size = New System.Drawing.Size(53, 21)
        Me.RadioWPla4R4GA1.TabIndex = 52
        Me.RadioWPla4R4GA1.TabStop = True
        Me.RadioWPla4R4GA1.Text = "GA1"
        Me.RadioWPla4R4GA1.UseVisualStyleBackColor = False
        '
        'TxtWPla4R4Betr
        '
        Me.TxtWPla4R4Betr.AcceptsReturn = True
        Me.TxtWPla4R4Betr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla4R4Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla4R4Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla4R4Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla4R4Betr.Location = New System.Drawing.Point(121, 47)
        Me.TxtWPla4R4Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla4R4Betr.MaxLength = 0
        Me.TxtWPla4R4Betr.Name = "TxtWPla4R4Betr"
        Me.TxtWPla4R4Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla4R4Betr.Size = New System.Drawing.Size(61, 27)
        Me.TxtWPla4R4Betr.TabIndex = 51
        Me.TxtWPla4R4Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblWPla4R4Auft
        '
        Me.LblWPla4R4Auft.BackColor = System.Drawing.Color.White
        Me.LblWPla4R4Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R4Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R4Auft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWPla4R4Auft.Location = New System.Drawing.Point(10, 83)
        Me.LblWPla4R4Auft.Name = "LblWPla4R4Auft"
        Me.LblWPla4R4Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R4Auft.Size = New System.Drawing.Size(152, 21)
        Me.LblWPla4R4Auft.TabIndex = 84
        Me.LblWPla4R4Auft.Text = "Aufteilung nach: "
        '
        'LblWPla4R4Betr
        '
        Me.LblWPla4R4Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R4Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R4Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R4Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblWPla4R4Betr.Location = New System.Drawing.Point(6, 52)
        Me.LblWPla4R4Betr.Name = "LblWPla4R4Betr"
        Me.LblWPla4R4Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R4Betr.Size = New System.Drawing.Size(109, 22)
        Me.LblWPla4R4Betr.TabIndex = 83
        Me.LblWPla4R4Betr.Text = "Summe "
        Me.LblWPla4R4Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblWPla4R4Name
        '
        Me.LblWPla4R4Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R4Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R4Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R4Name.ForeColor = System.Drawing.Color.Black
        Me.LblWPla4R4Name.Location = New System.Drawing.Point(10, 21)
        Me.LblWPla4R4Name.Name = "LblWPla4R4Name"
        Me.LblWPla4R4Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R4Name.Size = New System.Drawing.Size(107, 20)
        Me.LblWPla4R4Name.TabIndex = 82
        Me.LblWPla4R4Name.Text = "Name Rückl. 4"
        Me.LblWPla4R4Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupWPla4R3
        '
        Me.GroupWPla4R3.BackColor = System.Drawing.SystemColors.Window
        Me.GroupWPla4R3.Controls.Add(Me.LblWPla4R3NameHilfe)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3StpAnz)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3GarAnz)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3EhtAnz)
        Me.GroupWPla4R3.Controls.Add(Me.TxtWPla4R3Betr)
        Me.GroupWPla4R3.Controls.Add(Me.RadioWPla4R3Zus7)
        Me.GroupWPla4R3.Controls.Add(Me.RadioWPla4R3Zus6)
        Me.GroupWPla4R3.Controls.Add(Me.RadioWPla4R3Zus5)
        Me.GroupWPla4R3.Controls.Add(Me.RadioWPla4R3Zus4)
        Me.GroupWPla4R3.Controls.Add(Me.RadioWPla4R3Zus3)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3Zus2)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3Zus1)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3QM)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3GA5)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3GA4)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3GA3)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3GA2)
        Me.GroupWPla4R3.Controls.Add(Me.OptWPla4R3GA1)
        Me.GroupWPla4R3.Controls.Add(Me.LblWPla4R3Name)
        Me.GroupWPla4R3.Controls.Add(Me.LblWPla4R3Auft)
        Me.GroupWPla4R3.Controls.Add(Me.LblWPla4R3Betr)
        Me.GroupWPla4R3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupWPla4R3.Location = New System.Drawing.Point(421, 87)
        Me.GroupWPla4R3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R3.Name = "GroupWPla4R3"
        Me.GroupWPla4R3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla4R3.Size = New System.Drawing.Size(175, 526)
        Me.GroupWPla4R3.TabIndex = 70
        Me.GroupWPla4R3.TabStop = False
        Me.GroupWPla4R3.Text = "Rücklagen-Zuführung"
        '
        'LblWPla4R3NameHilfe
        '
        Me.LblWPla4R3NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R3NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla4R3NameHilfe.Location = New System.Drawing.Point(118, 25)
        Me.LblWPla4R3NameHilfe.Name = "LblWPla4R3NameHilfe"
        Me.LblWPla4R3NameHilfe.Size = New System.Drawing.Size(39, 15)
        Me.LblWPla4R3NameHilfe.TabIndex = 81
        Me.LblWPla4R3NameHilfe.Text = "?"
        Me.LblWPla4R3NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OptWPla4R3StpAnz
        '
        Me.OptWPla4R3StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3StpAnz.Location = New System.Drawing.Point(8, 306)
        Me.OptWPla4R3StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3StpAnz.Name = "OptWPla4R3StpAnz"
        Me.OptWPla4R3StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3StpAnz.Size = New System.Drawing.Size(107, 17)
        Me.OptWPla4R3StpAnz.TabIndex = 43
        Me.OptWPla4R3StpAnz.TabStop = True
        Me.OptWPla4R3StpAnz.Text = "Stellplätze"
        Me.OptWPla4R3StpAnz.UseVisualStyleBackColor = False
        '
        'OptWPla4R3GarAnz
        '
        Me.OptWPla4R3GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3GarAnz.Location = New System.Drawing.Point(6, 280)
        Me.OptWPla4R3GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3GarAnz.Name = "OptWPla4R3GarAnz"
        Me.OptWPla4R3GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3GarAnz.Size = New System.Drawing.Size(115, 18)
        Me.OptWPla4R3GarAnz.TabIndex = 42
        Me.OptWPla4R3GarAnz.TabStop = True
        Me.OptWPla4R3GarAnz.Text = "Garagen"
        Me.OptWPla4R3GarAnz.UseVisualStyleBackColor = False
        '
        'OptWPla4R3EhtAnz
        '
        Me.OptWPla4R3EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3EhtAnz.Location = New System.Drawing.Point(6, 233)
        Me.OptWPla4R3EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3EhtAnz.Name = "OptWPla4R3EhtAnz"
        Me.OptWPla4R3EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3EhtAnz.Size = New System.Drawing.Size(129, 19)
        Me.OptWPla4R3EhtAnz.TabIndex = 40
        Me.OptWPla4R3EhtAnz.TabStop = True
        Me.OptWPla4R3EhtAnz.Text = "Wohnungen"
        Me.OptWPla4R3EhtAnz.UseVisualStyleBackColor = False
        '
        'TxtWPla4R3Betr
        '
        Me.TxtWPla4R3Betr.AcceptsReturn = True
        Me.TxtWPla4R3Betr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtWPla4R3Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla4R3Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla4R3Betr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWPla4R3Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla4R3Betr.Location = New System.Drawing.Point(95, 46)
        Me.TxtWPla4R3Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla4R3Betr.MaxLength = 0
        Me.TxtWPla4R3Betr.Name = "TxtWPla4R3Betr"
        Me.TxtWPla4R3Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla4R3Betr.Size = New System.Drawing.Size(74, 25)
        Me.TxtWPla4R3Betr.TabIndex = 34
        Me.TxtWPla4R3Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioWPla4R3Zus7
        '
        Me.RadioWPla4R3Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R3Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R3Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R3Zus7.Location = New System.Drawing.Point(4, 482)
        Me.RadioWPla4R3Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R3Zus7.Name = "RadioWPla4R3Zus7"
        Me.RadioWPla4R3Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R3Zus7.Size = New System.Drawing.Size(119, 26)
        Me.RadioWPla4R3Zus7.TabIndex = 50
        Me.RadioWPla4R3Zus7.TabStop = True
        Me.RadioWPla4R3Zus7.Text = "Zus7"
        Me.RadioWPla4R3Zus7.UseVisualStyleBackColor = False
        '
        'RadioWPla4R3Zus6
        '
        Me.RadioWPla4R3Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R3Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R3Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R3Zus6.Location = New System.Drawing.Point(4, 454)
        Me.RadioWPla4R3Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R3Zus6.Name = "RadioWPla4R3Zus6"
        Me.RadioWPla4R3Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R3Zus6.Size = New System.Drawing.Size(113, 26)
        Me.RadioWPla4R3Zus6.TabIndex = 49
        Me.RadioWPla4R3Zus6.TabStop = True
        Me.RadioWPla4R3Zus6.Text = "Zus6"
        Me.RadioWPla4R3Zus6.UseVisualStyleBackColor = False
        '
        'RadioWPla4R3Zus5
        '
        Me.RadioWPla4R3Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R3Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R3Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R3Zus5.Location = New System.Drawing.Point(2, 428)
        Me.RadioWPla4R3Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R3Zus5.Name = "RadioWPla4R3Zus5"
        Me.RadioWPla4R3Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R3Zus5.Size = New System.Drawing.Size(133, 26)
        Me.RadioWPla4R3Zus5.TabIndex = 48
        Me.RadioWPla4R3Zus5.TabStop = True
        Me.RadioWPla4R3Zus5.Text = "Zus5"
        Me.RadioWPla4R3Zus5.UseVisualStyleBackColor = False
        '
        'RadioWPla4R3Zus4
        '
        Me.RadioWPla4R3Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R3Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R3Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R3Zus4.Location = New System.Drawing.Point(4, 399)
        Me.RadioWPla4R3Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R3Zus4.Name = "RadioWPla4R3Zus4"
        Me.RadioWPla4R3Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R3Zus4.Size = New System.Drawing.Size(121, 26)
        Me.RadioWPla4R3Zus4.TabIndex = 47
        Me.RadioWPla4R3Zus4.TabStop = True
        Me.RadioWPla4R3Zus4.Text = "Zus4"
        Me.RadioWPla4R3Zus4.UseVisualStyleBackColor = False
        '
        'RadioWPla4R3Zus3
        '
        Me.RadioWPla4R3Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R3Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R3Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R3Zus3.Location = New System.Drawing.Point(4, 373)
        Me.RadioWPla4R3Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R3Zus3.Name = "RadioWPla4R3Zus3"
        Me.RadioWPla4R3Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R3Zus3.Size = New System.Drawing.Size(117, 26)
        Me.RadioWPla4R3Zus3.TabIndex = 46
        Me.RadioWPla4R3Zus3.TabStop = True
        Me.RadioWPla4R3Zus3.Text = "Zus3"
        Me.RadioWPla4R3Zus3.UseVisualStyleBackColor = False
        '
        'OptWPla4R3Zus2
        '
        Me.OptWPla4R3Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3Zus2.Location = New System.Drawing.Point(4, 349)
        Me.OptWPla4R3Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3Zus2.Name = "OptWPla4R3Zus2"
        Me.OptWPla4R3Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3Zus2.Size = New System.Drawing.Size(127, 26)
        Me.OptWPla4R3Zus2.TabIndex = 45
        Me.OptWPla4R3Zus2.TabStop = True
        Me.OptWPla4R3Zus2.Text = "Zus2"
        Me.OptWPla4R3Zus2.UseVisualStyleBackColor = False
        '
        'OptWPla4R3Zus1
        '
        Me.OptWPla4R3Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3Zus1.Location = New System.Drawing.Point(4, 323)
        Me.OptWPla4R3Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3Zus1.Name = "OptWPla4R3Zus1"
        Me.OptWPla4R3Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3Zus1.Size = New System.Drawing.Size(121, 26)
        Me.OptWPla4R3Zus1.TabIndex = 44
        Me.OptWPla4R3Zus1.TabStop = True
        Me.OptWPla4R3Zus1.Text = "Zus1"
        Me.OptWPla4R3Zus1.UseVisualStyleBackColor = False
        '
        'OptWPla4R3QM
        '
        Me.OptWPla4R3QM.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3QM.Location = New System.Drawing.Point(4, 252)
        Me.OptWPla4R3QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3QM.Name = "OptWPla4R3QM"
        Me.OptWPla4R3QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3QM.Size = New System.Drawing.Size(119, 26)
        Me.OptWPla4R3QM.TabIndex = 41
        Me.OptWPla4R3QM.TabStop = True
        Me.OptWPla4R3QM.Text = "QM-Fläche"
        Me.OptWPla4R3QM.UseVisualStyleBackColor = False
        '
        'OptWPla4R3GA5
        '
        Me.OptWPla4R3GA5.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3GA5.Location = New System.Drawing.Point(4, 207)
        Me.OptWPla4R3GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3GA5.Name = "OptWPla4R3GA5"
        Me.OptWPla4R3GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3GA5.Size = New System.Drawing.Size(95, 26)
        Me.OptWPla4R3GA5.TabIndex = 39
        Me.OptWPla4R3GA5.TabStop = True
        Me.OptWPla4R3GA5.Text = "GA5"
        Me.OptWPla4R3GA5.UseVisualStyleBackColor = False
        '
        'OptWPla4R3GA4
        '
        Me.OptWPla4R3GA4.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3GA4.Location = New System.Drawing.Point(4, 180)
        Me.OptWPla4R3GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3GA4.Name = "OptWPla4R3GA4"
        Me.OptWPla4R3GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3GA4.Size = New System.Drawing.Size(105, 26)
        Me.OptWPla4R3GA4.TabIndex = 38
        Me.OptWPla4R3GA4.TabStop = True
        Me.OptWPla4R3GA4.Text = "GA4"
        Me.OptWPla4R3GA4.UseVisualStyleBackColor = False
        '
        'OptWPla4R3GA3
        '
        Me.OptWPla4R3GA3.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3GA3.Location = New System.Drawing.Point(4, 157)
        Me.OptWPla4R3GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3GA3.Name = "OptWPla4R3GA3"
        Me.OptWPla4R3GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3GA3.Size = New System.Drawing.Size(105, 26)
        Me.OptWPla4R3GA3.TabIndex = 37
        Me.OptWPla4R3GA3.TabStop = True
        Me.OptWPla4R3GA3.Text = "GA3"
        Me.OptWPla4R3GA3.UseVisualStyleBackColor = False
        '
        'OptWPla4R3GA2
        '
        Me.OptWPla4R3GA2.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3GA2.Location = New System.Drawing.Point(4, 131)
        Me.OptWPla4R3GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3GA2.Name = "OptWPla4R3GA2"
        Me.OptWPla4R3GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3GA2.Size = New System.Drawing.Size(107, 26)
        Me.OptWPla4R3GA2.TabIndex = 36
        Me.OptWPla4R3GA2.TabStop = True
        Me.OptWPla4R3GA2.Text = "GA2"
        Me.OptWPla4R3GA2.UseVisualStyleBackColor = False
        '
        'OptWPla4R3GA1
        '
        Me.OptWPla4R3GA1.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R3GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R3GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R3GA1.Location = New System.Drawing.Point(4, 95)
        Me.OptWPla4R3GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R3GA1.Name = "OptWPla4R3GA1"
        Me.OptWPla4R3GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R3GA1.Size = New System.Drawing.Size(111, 26)
        Me.OptWPla4R3GA1.TabIndex = 35
        Me.OptWPla4R3GA1.TabStop = True
        Me.OptWPla4R3GA1.Text = "GA1"
        Me.OptWPla4R3GA1.UseVisualStyleBackColor = False
        '
        'LblWPla4R3Name
        '
        Me.LblWPla4R3Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R3Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R3Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R3Name.ForeColor = System.Drawing.Color.Black
        Me.LblWPla4R3Name.Location = New System.Drawing.Point(9, 24)
        Me.LblWPla4R3Name.Name = "LblWPla4R3Name"
        Me.LblWPla4R3Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R3Name.Size = New System.Drawing.Size(103, 20)
        Me.LblWPla4R3Name.TabIndex = 80
        Me.LblWPla4R3Name.Text = "Name Rückl. 3"
        Me.LblWPla4R3Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla4R3Auft
        '
        Me.LblWPla4R3Auft.BackColor = System.Drawing.Color.White
        Me.LblWPla4R3Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R3Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R3Auft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWPla4R3Auft.Location = New System.Drawing.Point(6, 77)
        Me.LblWPla4R3Auft.Name = "LblWPla4R3Auft"
        Me.LblWPla4R3Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R3Auft.Size = New System.Drawing.Size(146, 23)
        Me.LblWPla4R3Auft.TabIndex = 76
        Me.LblWPla4R3Auft.Text = "Aufteilung nach:"
        '
        'LblWPla4R3Betr
        '
        Me.LblWPla4R3Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R3Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R3Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R3Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblWPla4R3Betr.Location = New System.Drawing.Point(4, 50)
        Me.LblWPla4R3Betr.Name = "LblWPla4R3Betr"
        Me.LblWPla4R3Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R3Betr.Size = New System.Drawing.Size(70, 21)
        Me.LblWPla4R3Betr.TabIndex = 71
        Me.LblWPla4R3Betr.Text = "Summe "
        Me.LblWPla4R3Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupWPla4R2
        '
        Me.GroupWPla4R2.BackColor = System.Drawing.SystemColors.Window
        Me.GroupWPla4R2.Controls.Add(Me.LblWPla4R2NameHilfe)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2StpAnz)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2GarAnz)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2EhtAnz)
        Me.GroupWPla4R2.Controls.Add(Me.TxtWPla4R2Betr)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus7)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus6)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus5)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus4)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus3)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus2)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2Zus1)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2QM)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2GA5)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2GA4)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2GA3)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2GA2)
        Me.GroupWPla4R2.Controls.Add(Me.OptWPla4R2GA1)
        Me.GroupWPla4R2.Controls.Add(Me.LblWPla4R2Name)
        Me.GroupWPla4R2.Controls.Add(Me.LblWPla4R2Auft)
        Me.GroupWPla4R2.Controls.Add(Me.LblWPla4R2Betr)
        Me.GroupWPla4R2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupWPla4R2.Location = New System.Drawing.Point(208, 83)
        Me.GroupWPla4R2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R2.Name = "GroupWPla4R2"
        Me.GroupWPla4R2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla4R2.Size = New System.Drawing.Size(186, 514)
        Me.GroupWPla4R2.TabIndex = 69
        Me.GroupWPla4R2.TabStop = False
        Me.GroupWPla4R2.Text = "Rücklagen-Zuführung"
        '
        'LblWPla4R2NameHilfe
        '
        Me.LblWPla4R2NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R2NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla4R2NameHilfe.Location = New System.Drawing.Point(146, 27)
        Me.LblWPla4R2NameHilfe.Name = "LblWPla4R2NameHilfe"
        Me.LblWPla4R2NameHilfe.Size = New System.Drawing.Size(34, 16)
        Me.LblWPla4R2NameHilfe.TabIndex = 80
        Me.LblWPla4R2NameHilfe.Text = "?"
        Me.LblWPla4R2NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OptWPla4R2StpAnz
        '
        Me.OptWPla4R2StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2StpAnz.Location = New System.Drawing.Point(6, 309)
        Me.OptWPla4R2StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2StpAnz.Name = "OptWPla4R2StpAnz"
        Me.OptWPla4R2StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2StpAnz.Size = New System.Drawing.Size(99, 18)
        Me.OptWPla4R2StpAnz.TabIndex = 26
        Me.OptWPla4R2StpAnz.TabStop = True
        Me.OptWPla4R2StpAnz.Text = "Stellplätze"
        Me.OptWPla4R2StpAnz.UseVisualStyleBackColor = False
        '
        'OptWPla4R2GarAnz
        '
        Me.OptWPla4R2GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2GarAnz.Location = New System.Drawing.Point(6, 276)
        Me.OptWPla4R2GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2GarAnz.Name = "OptWPla4R2GarAnz"
        Me.OptWPla4R2GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2GarAnz.Size = New System.Drawing.Size(101, 25)
        Me.OptWPla4R2GarAnz.TabIndex = 25
        Me.OptWPla4R2GarAnz.TabStop = True
        Me.OptWPla4R2GarAnz.Text = "Garagen"
        Me.OptWPla4R2GarAnz.UseVisualStyleBackColor = False
        '
        'OptWPla4R2EhtAnz
        '
        Me.OptWPla4R2EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2EhtAnz.Location = New System.Drawing.Point(6, 228)
        Me.OptWPla4R2EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2EhtAnz.Name = "OptWPla4R2EhtAnz"
        Me.OptWPla4R2EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2EhtAnz.Size = New System.Drawing.Size(119, 23)
        Me.OptWPla4R2EhtAnz.TabIndex = 23
        Me.OptWPla4R2EhtAnz.TabStop = True
        Me.OptWPla4R2EhtAnz.Text = "Wohnungen"
        Me.OptWPla4R2EhtAnz.UseVisualStyleBackColor = False
        '
        'TxtWPla4R2Betr
        '
        Me.TxtWPla4R2Betr.AcceptsReturn = True
        Me.TxtWPla4R2Betr.BackColor = System.Drawing.Color.White
        Me.TxtWPla4R2Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla4R2Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla4R2Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla4R2Betr.Location = New System.Drawing.Point(99, 50)
        Me.TxtWPla4R2Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla4R2Betr.MaxLength = 0
        Me.TxtWPla4R2Betr.Name = "TxtWPla4R2Betr"
        Me.TxtWPla4R2Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla4R2Betr.Size = New System.Drawing.Size(72, 27)
        Me.TxtWPla4R2Betr.TabIndex = 17
        Me.TxtWPla4R2Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OptWPla4R2Zus7
        '
        Me.OptWPla4R2Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus7.Location = New System.Drawing.Point(4, 484)
        Me.OptWPla4R2Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus7.Name = "OptWPla4R2Zus7"
        Me.OptWPla4R2Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus7.Size = New System.Drawing.Size(129, 26)
        Me.OptWPla4R2Zus7.TabIndex = 33
        Me.OptWPla4R2Zus7.TabStop = True
        Me.OptWPla4R2Zus7.Text = "Zus7"
        Me.OptWPla4R2Zus7.UseVisualStyleBackColor = False
        '
        'OptWPla4R2Zus6
        '
        Me.OptWPla4R2Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus6.Location = New System.Drawing.Point(2, 456)
        Me.OptWPla4R2Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus6.Name = "OptWPla4R2Zus6"
        Me.OptWPla4R2Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus6.Size = New System.Drawing.Size(119, 26)
        Me.OptWPla4R2Zus6.TabIndex = 32
        Me.OptWPla4R2Zus6.TabStop = True
        Me.OptWPla4R2Zus6.Text = "Zus6"
        Me.OptWPla4R2Zus6.UseVisualStyleBackColor = False
        '
        'OptWPla4R2Zus5
        '
        Me.OptWPla4R2Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus5.Location = New System.Drawing.Point(4, 430)
        Me.OptWPla4R2Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus5.Name = "OptWPla4R2Zus5"
        Me.OptWPla4R2Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus5.Size = New System.Drawing.Size(117, 26)
        Me.OptWPla4R2Zus5.TabIndex = 31
        Me.OptWPla4R2Zus5.TabStop = True
        Me.OptWPla4R2Zus5.Text = "Zus5"
        Me.OptWPla4R2Zus5.UseVisualStyleBackColor = False
        '
        'OptWPla4R2Zus4
        '
        Me.OptWPla4R2Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus4.Location = New System.Drawing.Point(4, 406)
        Me.OptWPla4R2Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus4.Name = "OptWPla4R2Zus4"
        Me.OptWPla4R2Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus4.Size = New System.Drawing.Size(103, 26)
        Me.OptWPla4R2Zus4.TabIndex = 30
        Me.OptWPla4R2Zus4.TabStop = True
        Me.OptWPla4R2Zus4.Text = "Zus4"
        Me.OptWPla4R2Zus4.UseVisualStyleBackColor = False
        '
        'OptWPla4R2Zus3
        '
        Me.OptWPla4R2Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus3.Location = New System.Drawing.Point(4, 378)
        Me.OptWPla4R2Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus3.Name = "OptWPla4R2Zus3"
        Me.OptWPla4R2Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus3.Size = New System.Drawing.Size(115, 26)
        Me.OptWPla4R2Zus3.TabIndex = 29
        Me.OptWPla4R2Zus3.TabStop = True
        Me.OptWPla4R2Zus3.Text = "Zus3"
        Me.OptWPla4R2Zus3.UseVisualStyleBackColor = False
        '
        'OptWPla4R2Zus2
        '
        Me.OptWPla4R2Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus2.Location = New System.Drawing.Point(4, 352)
        Me.OptWPla4R2Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus2.Name = "OptWPla4R2Zus2"
        Me.OptWPla4R2Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus2.Size = New System.Drawing.Size(121, 26)
        Me.OptWPla4R2Zus2.TabIndex = 28
        Me.OptWPla4R2Zus2.TabStop = True
        Me.OptWPla4R2Zus2.Text = "Zus2"
        Me.OptWPla4R2Zus2.UseVisualStyleBackColor = False
        '
        'OptWPla4R2Zus1
        '
        Me.OptWPla4R2Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2Zus1.Location = New System.Drawing.Point(4, 325)
        Me.OptWPla4R2Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2Zus1.Name = "OptWPla4R2Zus1"
        Me.OptWPla4R2Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2Zus1.Size = New System.Drawing.Size(121, 26)
        Me.OptWPla4R2Zus1.TabIndex = 27
        Me.OptWPla4R2Zus1.TabStop = True
        Me.OptWPla4R2Zus1.Text = "Zus1"
        Me.OptWPla4R2Zus1.UseVisualStyleBackColor = False
        '
        'OptWPla4R2QM
        '
        Me.OptWPla4R2QM.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2QM.Location = New System.Drawing.Point(6, 252)
        Me.OptWPla4R2QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2QM.Name = "OptWPla4R2QM"
        Me.OptWPla4R2QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2QM.Size = New System.Drawing.Size(127, 21)
        Me.OptWPla4R2QM.TabIndex = 24
        Me.OptWPla4R2QM.TabStop = True
        Me.OptWPla4R2QM.Text = "QM-Fläche"
        Me.OptWPla4R2QM.UseVisualStyleBackColor = False
        '
        'OptWPla4R2GA5
        '
        Me.OptWPla4R2GA5.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2GA5.Location = New System.Drawing.Point(4, 200)
        Me.OptWPla4R2GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2GA5.Name = "OptWPla4R2GA5"
        Me.OptWPla4R2GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2GA5.Size = New System.Drawing.Size(111, 26)
        Me.OptWPla4R2GA5.TabIndex = 22
        Me.OptWPla4R2GA5.TabStop = True
        Me.OptWPla4R2GA5.Text = "GA5"
        Me.OptWPla4R2GA5.UseVisualStyleBackColor = False
        '
        'OptWPla4R2GA4
        '
        Me.OptWPla4R2GA4.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2GA4.Location = New System.Drawing.Point(4, 178)
        Me.OptWPla4R2GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2GA4.Name = "OptWPla4R2GA4"
        Me.OptWPla4R2GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2GA4.Size = New System.Drawing.Size(99, 26)
        Me.OptWPla4R2GA4.TabIndex = 21
        Me.OptWPla4R2GA4.TabStop = True
        Me.OptWPla4R2GA4.Text = "GA4"
        Me.OptWPla4R2GA4.UseVisualStyleBackColor = False
        '
        'OptWPla4R2GA3
        '
        Me.OptWPla4R2GA3.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2GA3.Location = New System.Drawing.Point(4, 152)
        Me.OptWPla4R2GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2GA3.Name = "OptWPla4R2GA3"
        Me.OptWPla4R2GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2GA3.Size = New System.Drawing.Size(81, 26)
        Me.OptWPla4R2GA3.TabIndex = 20
        Me.OptWPla4R2GA3.TabStop = True
        Me.OptWPla4R2GA3.Text = "GA3"
        Me.OptWPla4R2GA3.UseVisualStyleBackColor = False
        '
        'OptWPla4R2GA2
        '
        Me.OptWPla4R2GA2.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2GA2.Location = New System.Drawing.Point(6, 128)
        Me.OptWPla4R2GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2GA2.Name = "OptWPla4R2GA2"
        Me.OptWPla4R2GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2GA2.Size = New System.Drawing.Size(95, 26)
        Me.OptWPla4R2GA2.TabIndex = 19
        Me.OptWPla4R2GA2.TabStop = True
        Me.OptWPla4R2GA2.Text = "GA2"
        Me.OptWPla4R2GA2.UseVisualStyleBackColor = False
        '
        'OptWPla4R2GA1
        '
        Me.OptWPla4R2GA1.BackColor = System.Drawing.SystemColors.Window
        Me.OptWPla4R2GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptWPla4R2GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptWPla4R2GA1.Location = New System.Drawing.Point(4, 104)
        Me.OptWPla4R2GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OptWPla4R2GA1.Name = "OptWPla4R2GA1"
        Me.OptWPla4R2GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptWPla4R2GA1.Size = New System.Drawing.Size(115, 26)
        Me.OptWPla4R2GA1.TabIndex = 18
        Me.OptWPla4R2GA1.TabStop = True
        Me.OptWPla4R2GA1.Text = "GA1"
        Me.OptWPla4R2GA1.UseVisualStyleBackColor = False
        '
        'LblWPla4R2Name
        '
        Me.LblWPla4R2Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R2Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R2Name.ForeColor = System.Drawing.Color.Black
        Me.LblWPla4R2Name.Location = New System.Drawing.Point(10, 23)
        Me.LblWPla4R2Name.Name = "LblWPla4R2Name"
        Me.LblWPla4R2Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R2Name.Size = New System.Drawing.Size(123, 25)
        Me.LblWPla4R2Name.TabIndex = 79
        Me.LblWPla4R2Name.Text = "Name Rückl. 2"
        Me.LblWPla4R2Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla4R2Auft
        '
        Me.LblWPla4R2Auft.BackColor = System.Drawing.Color.White
        Me.LblWPla4R2Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R2Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R2Auft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblWPla4R2Auft.Location = New System.Drawing.Point(4, 78)
        Me.LblWPla4R2Auft.Name = "LblWPla4R2Auft"
        Me.LblWPla4R2Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R2Auft.Size = New System.Drawing.Size(145, 22)
        Me.LblWPla4R2Auft.TabIndex = 75
        Me.LblWPla4R2Auft.Text = "Aufteilung nach:"
        '
        'LblWPla4R2Betr
        '
        Me.LblWPla4R2Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R2Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R2Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R2Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblWPla4R2Betr.Location = New System.Drawing.Point(4, 55)
        Me.LblWPla4R2Betr.Name = "LblWPla4R2Betr"
        Me.LblWPla4R2Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R2Betr.Size = New System.Drawing.Size(89, 21)
        Me.LblWPla4R2Betr.TabIndex = 73
        Me.LblWPla4R2Betr.Text = "Summe"
        Me.LblWPla4R2Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupWPla4R1
        '
        Me.GroupWPla4R1.BackColor = System.Drawing.SystemColors.Window
        Me.GroupWPla4R1.Controls.Add(Me.LblWPla4R1NameHilfe)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1StpAnz)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1GarAnz)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1EhtAnz)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1GA5)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1GA4)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1GA3)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1GA2)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1GA1)
        Me.GroupWPla4R1.Controls.Add(Me.TxtWPla4R1Betr)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus7)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus6)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus5)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus4)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus3)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus2)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1Zus1)
        Me.GroupWPla4R1.Controls.Add(Me.RadioWPla4R1QM)
        Me.GroupWPla4R1.Controls.Add(Me.LblWPla4R1Name)
        Me.GroupWPla4R1.Controls.Add(Me.LblWPla4R1Auft)
        Me.GroupWPla4R1.Controls.Add(Me.LblWPla4R1Betr)
        Me.GroupWPla4R1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupWPla4R1.Location = New System.Drawing.Point(6, 83)
        Me.GroupWPla4R1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R1.Name = "GroupWPla4R1"
        Me.GroupWPla4R1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupWPla4R1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupWPla4R1.Size = New System.Drawing.Size(181, 507)
        Me.GroupWPla4R1.TabIndex = 68
        Me.GroupWPla4R1.TabStop = False
        Me.GroupWPla4R1.Text = "Rücklagen-Zuführung"
        '
        'LblWPla4R1NameHilfe
        '
        Me.LblWPla4R1NameHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R1NameHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla4R1NameHilfe.Location = New System.Drawing.Point(116, 30)
        Me.LblWPla4R1NameHilfe.Name = "LblWPla4R1NameHilfe"
        Me.LblWPla4R1NameHilfe.Size = New System.Drawing.Size(39, 15)
        Me.LblWPla4R1NameHilfe.TabIndex = 79
        Me.LblWPla4R1NameHilfe.Text = "?"
        Me.LblWPla4R1NameHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioWPla4R1StpAnz
        '
        Me.RadioWPla4R1StpAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1StpAnz.Location = New System.Drawing.Point(4, 304)
        Me.RadioWPla4R1StpAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1StpAnz.Name = "RadioWPla4R1StpAnz"
        Me.RadioWPla4R1StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1StpAnz.Size = New System.Drawing.Size(107, 25)
        Me.RadioWPla4R1StpAnz.TabIndex = 9
        Me.RadioWPla4R1StpAnz.TabStop = True
        Me.RadioWPla4R1StpAnz.Text = "Stellplätze"
        Me.RadioWPla4R1StpAnz.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1GarAnz
        '
        Me.RadioWPla4R1GarAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1GarAnz.Location = New System.Drawing.Point(4, 280)
        Me.RadioWPla4R1GarAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1GarAnz.Name = "RadioWPla4R1GarAnz"
        Me.RadioWPla4R1GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1GarAnz.Size = New System.Drawing.Size(75, 18)
        Me.RadioWPla4R1GarAnz.TabIndex = 8
        Me.RadioWPla4R1GarAnz.TabStop = True
        Me.RadioWPla4R1GarAnz.Text = "Garagen"
        Me.RadioWPla4R1GarAnz.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1EhtAnz
        '
        Me.RadioWPla4R1EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1EhtAnz.Location = New System.Drawing.Point(4, 226)
        Me.RadioWPla4R1EhtAnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1EhtAnz.Name = "RadioWPla4R1EhtAnz"
        Me.RadioWPla4R1EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1EhtAnz.Size = New System.Drawing.Size(130, 25)
        Me.RadioWPla4R1EhtAnz.TabIndex = 6
        Me.RadioWPla4R1EhtAnz.TabStop = True
        Me.RadioWPla4R1EhtAnz.Text = "Wohnungen"
        Me.RadioWPla4R1EhtAnz.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1GA5
        '
        Me.RadioWPla4R1GA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1GA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1GA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1GA5.Location = New System.Drawing.Point(4, 204)
        Me.RadioWPla4R1GA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1GA5.Name = "RadioWPla4R1GA5"
        Me.RadioWPla4R1GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1GA5.Size = New System.Drawing.Size(119, 26)
        Me.RadioWPla4R1GA5.TabIndex = 5
        Me.RadioWPla4R1GA5.TabStop = True
        Me.RadioWPla4R1GA5.Text = "GA5"
        Me.RadioWPla4R1GA5.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1GA4
        '
        Me.RadioWPla4R1GA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1GA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1GA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1GA4.Location = New System.Drawing.Point(4, 178)
        Me.RadioWPla4R1GA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1GA4.Name = "RadioWPla4R1GA4"
        Me.RadioWPla4R1GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1GA4.Size = New System.Drawing.Size(85, 26)
        Me.RadioWPla4R1GA4.TabIndex = 4
        Me.RadioWPla4R1GA4.TabStop = True
        Me.RadioWPla4R1GA4.Text = "GA4"
        Me.RadioWPla4R1GA4.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1GA3
        '
        Me.RadioWPla4R1GA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1GA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1GA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1GA3.Location = New System.Drawing.Point(4, 152)
        Me.RadioWPla4R1GA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1GA3.Name = "RadioWPla4R1GA3"
        Me.RadioWPla4R1GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1GA3.Size = New System.Drawing.Size(91, 26)
        Me.RadioWPla4R1GA3.TabIndex = 3
        Me.RadioWPla4R1GA3.TabStop = True
        Me.RadioWPla4R1GA3.Text = "GA3"
        Me.RadioWPla4R1GA3.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1GA2
        '
        Me.RadioWPla4R1GA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1GA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1GA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1GA2.Location = New System.Drawing.Point(4, 128)
        Me.RadioWPla4R1GA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1GA2.Name = "RadioWPla4R1GA2"
        Me.RadioWPla4R1GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1GA2.Size = New System.Drawing.Size(91, 26)
        Me.RadioWPla4R1GA2.TabIndex = 2
        Me.RadioWPla4R1GA2.TabStop = True
        Me.RadioWPla4R1GA2.Text = "GA2"
        Me.RadioWPla4R1GA2.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1GA1
        '
        Me.RadioWPla4R1GA1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1GA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1GA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1GA1.Location = New System.Drawing.Point(6, 104)
        Me.RadioWPla4R1GA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1GA1.Name = "RadioWPla4R1GA1"
        Me.RadioWPla4R1GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1GA1.Size = New System.Drawing.Size(115, 21)
        Me.RadioWPla4R1GA1.TabIndex = 1
        Me.RadioWPla4R1GA1.TabStop = True
        Me.RadioWPla4R1GA1.Text = "GA1"
        Me.RadioWPla4R1GA1.UseVisualStyleBackColor = False
        '
        'TxtWPla4R1Betr
        '
        Me.TxtWPla4R1Betr.AcceptsReturn = True
        Me.TxtWPla4R1Betr.BackColor = System.Drawing.Color.White
        Me.TxtWPla4R1Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla4R1Betr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla4R1Betr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla4R1Betr.Location = New System.Drawing.Point(94, 52)
        Me.TxtWPla4R1Betr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtWPla4R1Betr.MaxLength = 0
        Me.TxtWPla4R1Betr.Name = "TxtWPla4R1Betr"
        Me.TxtWPla4R1Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla4R1Betr.Size = New System.Drawing.Size(81, 27)
        Me.TxtWPla4R1Betr.TabIndex = 0
        Me.TxtWPla4R1Betr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioWPla4R1Zus7
        '
        Me.RadioWPla4R1Zus7.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus7.Location = New System.Drawing.Point(6, 477)
        Me.RadioWPla4R1Zus7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus7.Name = "RadioWPla4R1Zus7"
        Me.RadioWPla4R1Zus7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus7.Size = New System.Drawing.Size(69, 26)
        Me.RadioWPla4R1Zus7.TabIndex = 16
        Me.RadioWPla4R1Zus7.TabStop = True
        Me.RadioWPla4R1Zus7.Text = "Zus7"
        Me.RadioWPla4R1Zus7.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1Zus6
        '
        Me.RadioWPla4R1Zus6.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus6.Location = New System.Drawing.Point(4, 451)
        Me.RadioWPla4R1Zus6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus6.Name = "RadioWPla4R1Zus6"
        Me.RadioWPla4R1Zus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus6.Size = New System.Drawing.Size(83, 26)
        Me.RadioWPla4R1Zus6.TabIndex = 15
        Me.RadioWPla4R1Zus6.TabStop = True
        Me.RadioWPla4R1Zus6.Text = "Zus6"
        Me.RadioWPla4R1Zus6.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1Zus5
        '
        Me.RadioWPla4R1Zus5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus5.Location = New System.Drawing.Point(6, 425)
        Me.RadioWPla4R1Zus5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus5.Name = "RadioWPla4R1Zus5"
        Me.RadioWPla4R1Zus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus5.Size = New System.Drawing.Size(81, 26)
        Me.RadioWPla4R1Zus5.TabIndex = 14
        Me.RadioWPla4R1Zus5.TabStop = True
        Me.RadioWPla4R1Zus5.Text = "Zus5"
        Me.RadioWPla4R1Zus5.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1Zus4
        '
        Me.RadioWPla4R1Zus4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus4.Location = New System.Drawing.Point(6, 404)
        Me.RadioWPla4R1Zus4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus4.Name = "RadioWPla4R1Zus4"
        Me.RadioWPla4R1Zus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus4.Size = New System.Drawing.Size(91, 26)
        Me.RadioWPla4R1Zus4.TabIndex = 13
        Me.RadioWPla4R1Zus4.TabStop = True
        Me.RadioWPla4R1Zus4.Text = "Zus4"
        Me.RadioWPla4R1Zus4.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1Zus3
        '
        Me.RadioWPla4R1Zus3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus3.Location = New System.Drawing.Point(4, 378)
        Me.RadioWPla4R1Zus3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus3.Name = "RadioWPla4R1Zus3"
        Me.RadioWPla4R1Zus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus3.Size = New System.Drawing.Size(83, 26)
        Me.RadioWPla4R1Zus3.TabIndex = 12
        Me.RadioWPla4R1Zus3.TabStop = True
        Me.RadioWPla4R1Zus3.Text = "Zus3"
        Me.RadioWPla4R1Zus3.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1Zus2
        '
        Me.RadioWPla4R1Zus2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus2.Location = New System.Drawing.Point(6, 352)
        Me.RadioWPla4R1Zus2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus2.Name = "RadioWPla4R1Zus2"
        Me.RadioWPla4R1Zus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus2.Size = New System.Drawing.Size(103, 26)
        Me.RadioWPla4R1Zus2.TabIndex = 11
        Me.RadioWPla4R1Zus2.TabStop = True
        Me.RadioWPla4R1Zus2.Text = "Zus2"
        Me.RadioWPla4R1Zus2.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1Zus1
        '
        Me.RadioWPla4R1Zus1.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1Zus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1Zus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1Zus1.Location = New System.Drawing.Point(6, 325)
        Me.RadioWPla4R1Zus1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1Zus1.Name = "RadioWPla4R1Zus1"
        Me.RadioWPla4R1Zus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1Zus1.Size = New System.Drawing.Size(85, 26)
        Me.RadioWPla4R1Zus1.TabIndex = 10
        Me.RadioWPla4R1Zus1.TabStop = True
        Me.RadioWPla4R1Zus1.Text = "Zus1"
        Me.RadioWPla4R1Zus1.UseVisualStyleBackColor = False
        '
        'RadioWPla4R1QM
        '
        Me.RadioWPla4R1QM.BackColor = System.Drawing.SystemColors.Window
        Me.RadioWPla4R1QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioWPla4R1QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioWPla4R1QM.Location = New System.Drawing.Point(4, 249)
        Me.RadioWPla4R1QM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioWPla4R1QM.Name = "RadioWPla4R1QM"
        Me.RadioWPla4R1QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioWPla4R1QM.Size = New System.Drawing.Size(119, 26)
        Me.RadioWPla4R1QM.TabIndex = 7
        Me.RadioWPla4R1QM.TabStop = True
        Me.RadioWPla4R1QM.Text = "QM-Fläche"
        Me.RadioWPla4R1QM.UseVisualStyleBackColor = False
        '
        'LblWPla4R1Name
        '
        Me.LblWPla4R1Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R1Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R1Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R1Name.ForeColor = System.Drawing.Color.Black
        Me.LblWPla4R1Name.Location = New System.Drawing.Point(0, 28)
        Me.LblWPla4R1Name.Name = "LblWPla4R1Name"
        Me.LblWPla4R1Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R1Name.Size = New System.Drawing.Size(113, 20)
        Me.LblWPla4R1Name.TabIndex = 78
        Me.LblWPla4R1Name.Text = "Name Rückl. 1"
        Me.LblWPla4R1Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla4R1Auft
        '
        Me.LblWPla4R1Auft.BackColor = System.Drawing.Color.White
        Me.LblWPla4R1Auft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R1Auft.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R1Auft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWPla4R1Auft.Location = New System.Drawing.Point(4, 81)
        Me.LblWPla4R1Auft.Name = "LblWPla4R1Auft"
        Me.LblWPla4R1Auft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R1Auft.Size = New System.Drawing.Size(130, 26)
        Me.LblWPla4R1Auft.TabIndex = 74
        Me.LblWPla4R1Auft.Text = "Aufteilung nach:"
        '
        'LblWPla4R1Betr
        '
        Me.LblWPla4R1Betr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4R1Betr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla4R1Betr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4R1Betr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWPla4R1Betr.Location = New System.Drawing.Point(11, 55)
        Me.LblWPla4R1Betr.Name = "LblWPla4R1Betr"
        Me.LblWPla4R1Betr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4R1Betr.Size = New System.Drawing.Size(76, 23)
        Me.LblWPla4R1Betr.TabIndex = 72
        Me.LblWPla4R1Betr.Text = "Summe"
        Me.LblWPla4R1Betr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblWPla4Oben2
        '
        Me.LblWPla4Oben2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla4Oben2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4Oben2.ForeColor = System.Drawing.Color.Black
        Me.LblWPla4Oben2.Location = New System.Drawing.Point(4, 55)
        Me.LblWPla4Oben2.Name = "LblWPla4Oben2"
        Me.LblWPla4Oben2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4Oben2.Size = New System.Drawing.Size(647, 22)
        Me.LblWPla4Oben2.TabIndex = 85
        Me.LblWPla4Oben2.Text = "Hier wird die geplante Rücklagen-Zuführung erfasst, Beträge ohne Minus-Vorzeichen" & _
    "."
        Me.LblWPla4Oben2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla4Oben1
        '
        Me.LblWPla4Oben1.BackColor = System.Drawing.Color.White
        Me.LblWPla4Oben1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla4Oben1.ForeColor = System.Drawing.Color.Black
        Me.LblWPla4Oben1.Location = New System.Drawing.Point(-2, 34)
        Me.LblWPla4Oben1.Name = "LblWPla4Oben1"
        Me.LblWPla4Oben1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla4Oben1.Size = New System.Drawing.Size(613, 20)
        Me.LblWPla4Oben1.TabIndex = 77
        Me.LblWPla4Oben1.Text = "LblWPla4Oben1"
        Me.LblWPla4Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnzStObj, Me.MnuAnzEhtSuAbr, Me.MnuWPla4Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(800, 34)
        Me.MenuStrip2.TabIndex = 88
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 30)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 30)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuWPla4Ende
        '
        Me.MnuWPla4Ende.Name = "MnuWPla4Ende"
        Me.MnuWPla4Ende.Size = New System.Drawing.Size(54, 30)
        Me.MnuWPla4Ende.Text = "Ende"
        '
        'H5PWPla4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 658)
        Me.Controls.Add(Me.ButtonWPla4Zurueck)
        Me.Controls.Add(Me.ButtonWPla4Vor)
        Me.Controls.Add(Me.GroupWPla4R4)
        Me.Controls.Add(Me.GroupWPla4R3)
        Me.Controls.Add(Me.GroupWPla4R2)
        Me.Controls.Add(Me.GroupWPla4R1)
        Me.Controls.Add(Me.LblWPla4Oben2)
        Me.Controls.Add(Me.LblWPla4Oben1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(153, 150)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "H5PWPla4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "WPla4 Rücklagen"
        Me.GroupWPla4R4.ResumeLayout(False)
        Me.GroupWPla4R4.PerformLayout()
        Me.GroupWPla4R3.ResumeLayout(False)
        Me.GroupWPla4R3.PerformLayout()
        Me.GroupWPla4R2.ResumeLayout(False)
        Me.GroupWPla4R2.PerformLayout()
        Me.GroupWPla4R1.ResumeLayout(False)
        Me.GroupWPla4R1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
