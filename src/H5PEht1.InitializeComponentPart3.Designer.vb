Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete2Bis)
        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete1Bis)
        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete5Von)
        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete4Von)
        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete3Von)
        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete2Von)
        TabPage1.Controls.Add(Me.LblEht1Tab1MMiete1Von)
        TabPage1.Controls.Add(Me.LblEht1Tab1MSMiete)
        TabPage1.Controls.Add(Me.LblEht1Tab1MGMiete)
        TabPage1.Controls.Add(Me.LblEht1Tab1MKMiete)
        TabPage1.Controls.Add(Me.LblEht1Tab1MStMiete)
        TabPage1.Controls.Add(Me.LblEht1Tab1MVNK)
        TabPage1.Controls.Add(Me.LblEht1Tab1MGewerbeMwStJN)
        TabPage1.Controls.Add(Me.LblEht1Tab1MVKGSMiete)
        TabPage1.Controls.Add(Me.LblEht1Tab1EGewerbeVStJN)
        TabPage1.Controls.Add(Me.LblEht1Tab1ELRueck1)
        TabPage1.Controls.Add(Me.LblEht1Tab1ELNK)
        TabPage1.Controls.Add(Me.LblEht1Tab1EVNK)
        TabPage1.Controls.Add(Me.LblEht1Tab1MahnGeb)
        TabPage1.Controls.Add(Me.LblEht1Tab1MahnJN)
        TabPage1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPage1.ForeColor = System.Drawing.Color.Black
        TabPage1.Location = New System.Drawing.Point(4, 31)
        TabPage1.Name = "TabPage1"
        TabPage1.Size = New System.Drawing.Size(921, 489)
        TabPage1.TabIndex = 1
        TabPage1.Text = "Geld  "
        TabPage1.UseVisualStyleBackColor = True
        '
        'LblEht1Tab1ELSummeText
        '
        Me.LblEht1Tab1ELSummeText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELSummeText.Location = New System.Drawing.Point(482, 251)
        Me.LblEht1Tab1ELSummeText.Name = "LblEht1Tab1ELSummeText"
        Me.LblEht1Tab1ELSummeText.Size = New System.Drawing.Size(144, 22)
        Me.LblEht1Tab1ELSummeText.TabIndex = 354
        Me.LblEht1Tab1ELSummeText.Text = "LblEht1Tab1ELSumme"
        Me.LblEht1Tab1ELSummeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1ELSummeBetr
        '
        Me.LblEht1Tab1ELSummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELSummeBetr.Location = New System.Drawing.Point(635, 257)
        Me.LblEht1Tab1ELSummeBetr.Name = "LblEht1Tab1ELSummeBetr"
        Me.LblEht1Tab1ELSummeBetr.Size = New System.Drawing.Size(141, 16)
        Me.LblEht1Tab1ELSummeBetr.TabIndex = 353
        Me.LblEht1Tab1ELSummeBetr.Text = "LblEht1Tab1ELSummeBetr"
        Me.LblEht1Tab1ELSummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1EVSummeBetr
        '
        Me.LblEht1Tab1EVSummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVSummeBetr.Location = New System.Drawing.Point(177, 257)
        Me.LblEht1Tab1EVSummeBetr.Name = "LblEht1Tab1EVSummeBetr"
        Me.LblEht1Tab1EVSummeBetr.Size = New System.Drawing.Size(145, 18)
        Me.LblEht1Tab1EVSummeBetr.TabIndex = 352
        Me.LblEht1Tab1EVSummeBetr.Text = "LblEht1Tab1EVSummeBetr"
        Me.LblEht1Tab1EVSummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1EVSummeText
        '
        Me.LblEht1Tab1EVSummeText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVSummeText.Location = New System.Drawing.Point(8, 255)
        Me.LblEht1Tab1EVSummeText.Name = "LblEht1Tab1EVSummeText"
        Me.LblEht1Tab1EVSummeText.Size = New System.Drawing.Size(166, 18)
        Me.LblEht1Tab1EVSummeText.TabIndex = 351
        Me.LblEht1Tab1EVSummeText.Text = "LblEht1Tab1EVSumme"
        Me.LblEht1Tab1EVSummeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1Ueb1
        '
        Me.LblEht1Tab1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1Ueb1.Location = New System.Drawing.Point(22, 3)
        Me.LblEht1Tab1Ueb1.Name = "LblEht1Tab1Ueb1"
        Me.LblEht1Tab1Ueb1.Size = New System.Drawing.Size(807, 27)
        Me.LblEht1Tab1Ueb1.TabIndex = 350
        Me.LblEht1Tab1Ueb1.Text = "LblEht1Tab1Ueb1"
        Me.LblEht1Tab1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEht1Tab1MGewerbeMwStJN
        '
        Me.PanelEht1Tab1MGewerbeMwStJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab1MGewerbeMwStJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab1MGewerbeMwStJN.Controls.Add(Me.RadioEht1Tab1MGewerbeMwStN)
        Me.PanelEht1Tab1MGewerbeMwStJN.Controls.Add(Me.RadioEht1Tab1MGewerbeMwStJ)
        Me.PanelEht1Tab1MGewerbeMwStJN.Location = New System.Drawing.Point(618, 276)
        Me.PanelEht1Tab1MGewerbeMwStJN.Name = "PanelEht1Tab1MGewerbeMwStJN"
        Me.PanelEht1Tab1MGewerbeMwStJN.Size = New System.Drawing.Size(134, 24)
        Me.PanelEht1Tab1MGewerbeMwStJN.TabIndex = 64
        '
        'RadioEht1Tab1MGewerbeMwStN
        '
        Me.RadioEht1Tab1MGewerbeMwStN.Location = New System.Drawing.Point(66, 5)
        Me.RadioEht1Tab1MGewerbeMwStN.Name = "RadioEht1Tab1MGewerbeMwStN"
        Me.RadioEht1Tab1MGewerbeMwStN.Size = New System.Drawing.Size(63, 21)
        Me.RadioEht1Tab1MGewerbeMwStN.TabIndex = 1
        Me.RadioEht1Tab1MGewerbeMwStN.TabStop = True
        Me.RadioEht1Tab1MGewerbeMwStN.Text = "Nein"
        Me.RadioEht1Tab1MGewerbeMwStN.UseVisualStyleBackColor = True
        '
        'RadioEht1Tab1MGewerbeMwStJ
        '
        Me.RadioEht1Tab1MGewerbeMwStJ.Location = New System.Drawing.Point(2, 4)
        Me.RadioEht1Tab1MGewerbeMwStJ.Name = "RadioEht1Tab1MGewerbeMwStJ"
        Me.RadioEht1Tab1MGewerbeMwStJ.Size = New System.Drawing.Size(54, 21)
        Me.RadioEht1Tab1MGewerbeMwStJ.TabIndex = 0
        Me.RadioEht1Tab1MGewerbeMwStJ.TabStop = True
        Me.RadioEht1Tab1MGewerbeMwStJ.Text = "Ja"
        Me.RadioEht1Tab1MGewerbeMwStJ.UseVisualStyleBackColor = True
        '
        'PanelEht1Tab1EGewerbeVStJN
        '
        Me.PanelEht1Tab1EGewerbeVStJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab1EGewerbeVStJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab1EGewerbeVStJN.Controls.Add(Me.RadioEht1Tab1EGewerbeVStN)
        Me.PanelEht1Tab1EGewerbeVStJN.Controls.Add(Me.RadioEht1Tab1EGewerbeVStJ)
        Me.PanelEht1Tab1EGewerbeVStJN.Location = New System.Drawing.Point(286, 96)
        Me.PanelEht1Tab1EGewerbeVStJN.Name = "PanelEht1Tab1EGewerbeVStJN"
        Me.PanelEht1Tab1EGewerbeVStJN.Size = New System.Drawing.Size(143, 26)
        Me.PanelEht1Tab1EGewerbeVStJN.TabIndex = 50
        '
        'RadioEht1Tab1EGewerbeVStN
        '
        Me.RadioEht1Tab1EGewerbeVStN.Location = New System.Drawing.Point(71, 0)
        Me.RadioEht1Tab1EGewerbeVStN.Name = "RadioEht1Tab1EGewerbeVStN"
        Me.RadioEht1Tab1EGewerbeVStN.Size = New System.Drawing.Size(67, 21)
        Me.RadioEht1Tab1EGewerbeVStN.TabIndex = 1
        Me.RadioEht1Tab1EGewerbeVStN.TabStop = True
        Me.RadioEht1Tab1EGewerbeVStN.Text = "Nein"
        Me.RadioEht1Tab1EGewerbeVStN.UseVisualStyleBackColor = True
        '
        'RadioEht1Tab1EGewerbeVStJ
        '
        Me.RadioEht1Tab1EGewerbeVStJ.Location = New System.Drawing.Point(14, 0)
        Me.RadioEht1Tab1EGewerbeVStJ.Name = "RadioEht1Tab1EGewerbeVStJ"
        Me.RadioEht1Tab1EGewerbeVStJ.Size = New System.Drawing.Size(53, 21)
        Me.RadioEht1Tab1EGewerbeVStJ.TabIndex = 0
        Me.RadioEht1Tab1EGewerbeVStJ.TabStop = True
        Me.RadioEht1Tab1EGewerbeVStJ.Text = "Ja"
        Me.RadioEht1Tab1EGewerbeVStJ.UseVisualStyleBackColor = True
        '
        'PanelEht1Tab1MahnJN
        '
        Me.PanelEht1Tab1MahnJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab1MahnJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab1MahnJN.Controls.Add(Me.RadioEht1Tab1MahnJ)
        Me.PanelEht1Tab1MahnJN.Controls.Add(Me.RadioEht1Tab1MahnN)
        Me.PanelEht1Tab1MahnJN.Location = New System.Drawing.Point(639, 67)
        Me.PanelEht1Tab1MahnJN.Name = "PanelEht1Tab1MahnJN"
        Me.PanelEht1Tab1MahnJN.Size = New System.Drawing.Size(151, 29)
        Me.PanelEht1Tab1MahnJN.TabIndex = 48
        '
        'RadioEht1Tab1MahnJ
        '
        Me.RadioEht1Tab1MahnJ.Location = New System.Drawing.Point(6, 3)
        Me.RadioEht1Tab1MahnJ.Name = "RadioEht1Tab1MahnJ"
        Me.RadioEht1Tab1MahnJ.Size = New System.Drawing.Size(54, 21)
        Me.RadioEht1Tab1MahnJ.TabIndex = 0
        Me.RadioEht1Tab1MahnJ.TabStop = True
        Me.RadioEht1Tab1MahnJ.Text = "Ja"
        Me.RadioEht1Tab1MahnJ.UseVisualStyleBackColor = True
        '
        'RadioEht1Tab1MahnN
        '
        Me.RadioEht1Tab1MahnN.Location = New System.Drawing.Point(66, -2)
        Me.RadioEht1Tab1MahnN.Name = "RadioEht1Tab1MahnN"
        Me.RadioEht1Tab1MahnN.Size = New System.Drawing.Size(70, 28)
        Me.RadioEht1Tab1MahnN.TabIndex = 1
        Me.RadioEht1Tab1MahnN.TabStop = True
        Me.RadioEht1Tab1MahnN.Text = "Nein"
        Me.RadioEht1Tab1MahnN.UseVisualStyleBackColor = True
        '
        'PanelEht1Tab1LastAbrJN
        '
        Me.PanelEht1Tab1LastAbrJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab1LastAbrJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab1LastAbrJN.Controls.Add(Me.RadioEht1Tab1LastAbrN)
        Me.PanelEht1Tab1LastAbrJN.Controls.Add(Me.RadioEht1Tab1LastAbrJ)
        Me.PanelEht1Tab1LastAbrJN.ForeColor = System.Drawing.Color.Black
        Me.PanelEht1Tab1LastAbrJN.Location = New System.Drawing.Point(213, 33)
        Me.PanelEht1Tab1LastAbrJN.Name = "PanelEht1Tab1LastAbrJN"
        Me.PanelEht1Tab1LastAbrJN.Size = New System.Drawing.Size(153, 25)
        Me.PanelEht1Tab1LastAbrJN.TabIndex = 43
        '
        'RadioEht1Tab1LastAbrN
        '
        Me.RadioEht1Tab1LastAbrN.Location = New System.Drawing.Point(71, 2)
        Me.RadioEht1Tab1LastAbrN.Name = "RadioEht1Tab1LastAbrN"
        Me.RadioEht1Tab1LastAbrN.Size = New System.Drawing.Size(67, 21)
        Me.RadioEht1Tab1LastAbrN.TabIndex = 1
        Me.RadioEht1Tab1LastAbrN.TabStop = True
        Me.RadioEht1Tab1LastAbrN.Text = "Nein"
        Me.RadioEht1Tab1LastAbrN.UseVisualStyleBackColor = True
        '
        'RadioEht1Tab1LastAbrJ
        '
        Me.RadioEht1Tab1LastAbrJ.Location = New System.Drawing.Point(8, 3)
        Me.RadioEht1Tab1LastAbrJ.Name = "RadioEht1Tab1LastAbrJ"
        Me.RadioEht1Tab1LastAbrJ.Size = New System.Drawing.Size(53, 21)
        Me.RadioEht1Tab1LastAbrJ.TabIndex = 0
        Me.RadioEht1Tab1LastAbrJ.TabStop = True
        Me.RadioEht1Tab1LastAbrJ.Text = "Ja"
        Me.RadioEht1Tab1LastAbrJ.UseVisualStyleBackColor = True
        '
        'TxtEht1Tab1LastBkInh
        '
        Me.TxtEht1Tab1LastBkInh.BackColor = System.Drawing.Color.White
        Me.TxtEht1Tab1LastBkInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkInh.Location = New System.Drawing.Point(237, 63)
        Me.TxtEht1Tab1LastBkInh.MaxLength = 27
        Me.TxtEht1Tab1LastBkInh.Name = "TxtEht1Tab1LastBkInh"
        Me.TxtEht1Tab1LastBkInh.Size = New System.Drawing.Size(57, 27)
        Me.TxtEht1Tab1LastBkInh.TabIndex = 47
        '
        'LblEht1Tab1LastBkInh
        '
        Me.LblEht1Tab1LastBkInh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkInh.Location = New System.Drawing.Point(122, 61)
        Me.LblEht1Tab1LastBkInh.Name = "LblEht1Tab1LastBkInh"
        Me.LblEht1Tab1LastBkInh.Size = New System.Drawing.Size(109, 20)
        Me.LblEht1Tab1LastBkInh.TabIndex = 349
        Me.LblEht1Tab1LastBkInh.Text = "Kontoinhaber"
        Me.LblEht1Tab1LastBkInh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LastBkBIC
        '
        Me.TxtEht1Tab1LastBkBIC.BackColor = System.Drawing.Color.White
        Me.TxtEht1Tab1LastBkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkBIC.Location = New System.Drawing.Point(68, 57)
        Me.TxtEht1Tab1LastBkBIC.MaxLength = 20
        Me.TxtEht1Tab1LastBkBIC.Name = "TxtEht1Tab1LastBkBIC"
        Me.TxtEht1Tab1LastBkBIC.Size = New System.Drawing.Size(48, 27)
        Me.TxtEht1Tab1LastBkBIC.TabIndex = 46
        '
        'LblEht1Tab1LastBkBIC
        '
        Me.LblEht1Tab1LastBkBIC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkBIC.Location = New System.Drawing.Point(11, 63)
        Me.LblEht1Tab1LastBkBIC.Name = "LblEht1Tab1LastBkBIC"
        Me.LblEht1Tab1LastBkBIC.Size = New System.Drawing.Size(51, 17)
        Me.LblEht1Tab1LastBkBIC.TabIndex = 348
        Me.LblEht1Tab1LastBkBIC.Text = "BIC"
        Me.LblEht1Tab1LastBkBIC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LastBkIBAN
        '
        Me.TxtEht1Tab1LastBkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkIBAN.Location = New System.Drawing.Point(690, 34)
        Me.TxtEht1Tab1LastBkIBAN.MaxLength = 30
        Me.TxtEht1Tab1LastBkIBAN.Name = "TxtEht1Tab1LastBkIBAN"
        Me.TxtEht1Tab1LastBkIBAN.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LastBkIBAN.TabIndex = 45
        '
        'LblEht1Tab1LastBkIBAN
        '
        Me.LblEht1Tab1LastBkIBAN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkIBAN.Location = New System.Drawing.Point(632, 39)
        Me.LblEht1Tab1LastBkIBAN.Name = "LblEht1Tab1LastBkIBAN"
        Me.LblEht1Tab1LastBkIBAN.Size = New System.Drawing.Size(51, 17)
        Me.LblEht1Tab1LastBkIBAN.TabIndex = 347
        Me.LblEht1Tab1LastBkIBAN.Text = "IBAN"
        Me.LblEht1Tab1LastBkIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1LastBkBez
        '
        Me.TxtEht1Tab1LastBkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1LastBkBez.Location = New System.Drawing.Point(525, 36)
        Me.TxtEht1Tab1LastBkBez.MaxLength = 30
        Me.TxtEht1Tab1LastBkBez.Name = "TxtEht1Tab1LastBkBez"
        Me.TxtEht1Tab1LastBkBez.Size = New System.Drawing.Size(100, 27)
        Me.TxtEht1Tab1LastBkBez.TabIndex = 44
        '
        'LblEht1Tab1LastBkBez
        '
        Me.LblEht1Tab1LastBkBez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastBkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastBkBez.Location = New System.Drawing.Point(440, 37)
        Me.LblEht1Tab1LastBkBez.Name = "LblEht1Tab1LastBkBez"
        Me.LblEht1Tab1LastBkBez.Size = New System.Drawing.Size(79, 17)
        Me.LblEht1Tab1LastBkBez.TabIndex = 346
        Me.LblEht1Tab1LastBkBez.Text = "Bankbezeichnung"
        Me.LblEht1Tab1LastBkBez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1LastAbrJNHilfe
        '
        Me.LblEht1Tab1LastAbrJNHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab1LastAbrJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastAbrJNHilfe.Location = New System.Drawing.Point(383, 36)
        Me.LblEht1Tab1LastAbrJNHilfe.Name = "LblEht1Tab1LastAbrJNHilfe"
        Me.LblEht1Tab1LastAbrJNHilfe.Size = New System.Drawing.Size(36, 25)
        Me.LblEht1Tab1LastAbrJNHilfe.TabIndex = 345
        Me.LblEht1Tab1LastAbrJNHilfe.Text = "?"
        Me.LblEht1Tab1LastAbrJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1LastAbrJN
        '
        Me.LblEht1Tab1LastAbrJN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1LastAbrJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1LastAbrJN.Location = New System.Drawing.Point(11, 34)
        Me.LblEht1Tab1LastAbrJN.Name = "LblEht1Tab1LastAbrJN"
        Me.LblEht1Tab1LastAbrJN.Size = New System.Drawing.Size(197, 20)
        Me.LblEht1Tab1LastAbrJN.TabIndex = 344
        Me.LblEht1Tab1LastAbrJN.Text = "Lastschrifteinzug"
        Me.LblEht1Tab1LastAbrJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1EVRueck4
        '
        Me.TxtEht1Tab1EVRueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1EVRueck4.Location = New System.Drawing.Point(176, 227)
        Me.TxtEht1Tab1EVRueck4.Name = "TxtEht1Tab1EVRueck4"
        Me.TxtEht1Tab1EVRueck4.Size = New System.Drawing.Size(120, 27)
        Me.TxtEht1Tab1EVRueck4.TabIndex = 55
        Me.TxtEht1Tab1EVRueck4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1EVRueck3
        '
        Me.TxtEht1Tab1EVRueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1EVRueck3.Location = New System.Drawing.Point(177, 205)
        Me.TxtEht1Tab1EVRueck3.Name = "TxtEht1Tab1EVRueck3"
        Me.TxtEht1Tab1EVRueck3.Size = New System.Drawing.Size(117, 27)
        Me.TxtEht1Tab1EVRueck3.TabIndex = 54
        Me.TxtEht1Tab1EVRueck3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1EVRueck2
        '
        Me.TxtEht1Tab1EVRueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1EVRueck2.Location = New System.Drawing.Point(173, 176)
        Me.TxtEht1Tab1EVRueck2.Name = "TxtEht1Tab1EVRueck2"
        Me.TxtEht1Tab1EVRueck2.Size = New System.Drawing.Size(117, 27)
        Me.TxtEht1Tab1EVRueck2.TabIndex = 53
        Me.TxtEht1Tab1EVRueck2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1EVRueck3
        '
        Me.LblEht1Tab1EVRueck3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1EVRueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVRueck3.Location = New System.Drawing.Point(22, 205)
        Me.LblEht1Tab1EVRueck3.Name = "LblEht1Tab1EVRueck3"
        Me.LblEht1Tab1EVRueck3.Size = New System.Drawing.Size(145, 21)
        Me.LblEht1Tab1EVRueck3.TabIndex = 343
        Me.LblEht1Tab1EVRueck3.Text = "Vor Rueck3"
        Me.LblEht1Tab1EVRueck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1EVRueck2
        '
        Me.LblEht1Tab1EVRueck2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1EVRueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVRueck2.Location = New System.Drawing.Point(28, 179)
        Me.LblEht1Tab1EVRueck2.Name = "LblEht1Tab1EVRueck2"
        Me.LblEht1Tab1EVRueck2.Size = New System.Drawing.Size(145, 18)
        Me.LblEht1Tab1EVRueck2.TabIndex = 342
        Me.LblEht1Tab1EVRueck2.Text = "Vor Rueck2"
        Me.LblEht1Tab1EVRueck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1EVRueck4
        '
        Me.LblEht1Tab1EVRueck4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1EVRueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVRueck4.Location = New System.Drawing.Point(22, 226)
        Me.LblEht1Tab1EVRueck4.Name = "LblEht1Tab1EVRueck4"
        Me.LblEht1Tab1EVRueck4.Size = New System.Drawing.Size(145, 25)
        Me.LblEht1Tab1EVRueck4.TabIndex = 341
        Me.LblEht1Tab1EVRueck4.Text = "Vor Rueck4"
        Me.LblEht1Tab1EVRueck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1EVRueck1Hilfe
        '
        Me.LblEht1Tab1EVRueck1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab1EVRueck1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVRueck1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1EVRueck1Hilfe.Location = New System.Drawing.Point(295, 149)
        Me.LblEht1Tab1EVRueck1Hilfe.Name = "LblEht1Tab1EVRueck1Hilfe"
        Me.LblEht1Tab1EVRueck1Hilfe.Size = New System.Drawing.Size(21, 22)
        Me.LblEht1Tab1EVRueck1Hilfe.TabIndex = 340
        Me.LblEht1Tab1EVRueck1Hilfe.Text = "?"
        Me.LblEht1Tab1EVRueck1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEht1Tab1EVRueck1
        '
        Me.TxtEht1Tab1EVRueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1EVRueck1.Location = New System.Drawing.Point(176, 149)
        Me.TxtEht1Tab1EVRueck1.Name = "TxtEht1Tab1EVRueck1"
        Me.TxtEht1Tab1EVRueck1.Size = New System.Drawing.Size(117, 27)
        Me.TxtEht1Tab1EVRueck1.TabIndex = 52
        Me.TxtEht1Tab1EVRueck1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1EVRueck1
        '
        Me.LblEht1Tab1EVRueck1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1EVRueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVRueck1.Location = New System.Drawing.Point(25, 149)
        Me.LblEht1Tab1EVRueck1.Name = "LblEht1Tab1EVRueck1"
        Me.LblEht1Tab1EVRueck1.Size = New System.Drawing.Size(145, 22)
        Me.LblEht1Tab1EVRueck1.TabIndex = 338
        Me.LblEht1Tab1EVRueck1.Text = "Vor Rueck1"
        Me.LblEht1Tab1EVRueck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab1ELRueck4
        '
        Me.TxtEht1Tab1ELRueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1ELRueck4.Location = New System.Drawing.Point(635, 226)
        Me.TxtEht1Tab1ELRueck4.Name = "TxtEht1Tab1ELRueck4"
        Me.TxtEht1Tab1ELRueck4.Size = New System.Drawing.Size(113, 27)
        Me.TxtEht1Tab1ELRueck4.TabIndex = 60
        Me.TxtEht1Tab1ELRueck4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1ELRueck3
        '
        Me.TxtEht1Tab1ELRueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1ELRueck3.Location = New System.Drawing.Point(632, 203)
        Me.TxtEht1Tab1ELRueck3.Name = "TxtEht1Tab1ELRueck3"
        Me.TxtEht1Tab1ELRueck3.Size = New System.Drawing.Size(121, 27)
        Me.TxtEht1Tab1ELRueck3.TabIndex = 59
        Me.TxtEht1Tab1ELRueck3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1ELRueck2
        '
        Me.TxtEht1Tab1ELRueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1ELRueck2.Location = New System.Drawing.Point(628, 176)
        Me.TxtEht1Tab1ELRueck2.Name = "TxtEht1Tab1ELRueck2"
        Me.TxtEht1Tab1ELRueck2.Size = New System.Drawing.Size(124, 27)
        Me.TxtEht1Tab1ELRueck2.TabIndex = 58
        Me.TxtEht1Tab1ELRueck2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblEht1Tab1ELRueck4
        '
        Me.LblEht1Tab1ELRueck4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1ELRueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELRueck4.Location = New System.Drawing.Point(525, 226)
        Me.LblEht1Tab1ELRueck4.Name = "LblEht1Tab1ELRueck4"
        Me.LblEht1Tab1ELRueck4.Size = New System.Drawing.Size(104, 21)
        Me.LblEht1Tab1ELRueck4.TabIndex = 337
        Me.LblEht1Tab1ELRueck4.Text = "lfd. Rück4"
        Me.LblEht1Tab1ELRueck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1ELRueck3
        '
        Me.LblEht1Tab1ELRueck3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1ELRueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELRueck3.Location = New System.Drawing.Point(524, 205)
        Me.LblEht1Tab1ELRueck3.Name = "LblEht1Tab1ELRueck3"
        Me.LblEht1Tab1ELRueck3.Size = New System.Drawing.Size(101, 18)
        Me.LblEht1Tab1ELRueck3.TabIndex = 336
        Me.LblEht1Tab1ELRueck3.Text = "lfd. Rück 3"
        Me.LblEht1Tab1ELRueck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1ELRueck2
        '
        Me.LblEht1Tab1ELRueck2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab1ELRueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELRueck2.ForeColor = System.Drawing.Color.Black
        Me.LblEht1Tab1ELRueck2.Location = New System.Drawing.Point(518, 176)
        Me.LblEht1Tab1ELRueck2.Name = "LblEht1Tab1ELRueck2"
        Me.LblEht1Tab1ELRueck2.Size = New System.Drawing.Size(101, 23)
        Me.LblEht1Tab1ELRueck2.TabIndex = 335
        Me.LblEht1Tab1ELRueck2.Text = "lfd. Rück2"
        Me.LblEht1Tab1ELRueck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab1MVNKHilfe
        '
        Me.LblEht1Tab1MVNKHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MVNKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MVNKHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MVNKHilfe.Location = New System.Drawing.Point(317, 302)
        Me.LblEht1Tab1MVNKHilfe.Name = "LblEht1Tab1MVNKHilfe"
        Me.LblEht1Tab1MVNKHilfe.Size = New System.Drawing.Size(28, 17)
        Me.LblEht1Tab1MVNKHilfe.TabIndex = 334
        Me.LblEht1Tab1MVNKHilfe.Text = "?"
        Me.LblEht1Tab1MVNKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MLNKHilfe
        '
        Me.LblEht1Tab1MLNKHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MLNKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MLNKHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MLNKHilfe.Location = New System.Drawing.Point(763, 300)
        Me.LblEht1Tab1MLNKHilfe.Name = "LblEht1Tab1MLNKHilfe"
        Me.LblEht1Tab1MLNKHilfe.Size = New System.Drawing.Size(34, 23)
        Me.LblEht1Tab1MLNKHilfe.TabIndex = 332
        Me.LblEht1Tab1MLNKHilfe.Text = "?"
        Me.LblEht1Tab1MLNKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MUmlAusfHilfe
        '
        Me.LblEht1Tab1MUmlAusfHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MUmlAusfHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MUmlAusfHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MUmlAusfHilfe.Location = New System.Drawing.Point(317, 276)
        Me.LblEht1Tab1MUmlAusfHilfe.Name = "LblEht1Tab1MUmlAusfHilfe"
        Me.LblEht1Tab1MUmlAusfHilfe.Size = New System.Drawing.Size(35, 17)
        Me.LblEht1Tab1MUmlAusfHilfe.TabIndex = 331
        Me.LblEht1Tab1MUmlAusfHilfe.Text = "?"
        Me.LblEht1Tab1MUmlAusfHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MStMieteHilfe
        '
        Me.LblEht1Tab1MStMieteHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab1MStMieteHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MStMieteHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MStMieteHilfe.Location = New System.Drawing.Point(295, 360)
        Me.LblEht1Tab1MStMieteHilfe.Name = "LblEht1Tab1MStMieteHilfe"
        Me.LblEht1Tab1MStMieteHilfe.Size = New System.Drawing.Size(39, 19)
        Me.LblEht1Tab1MStMieteHilfe.TabIndex = 330
        Me.LblEht1Tab1MStMieteHilfe.Text = "?"
        Me.LblEht1Tab1MStMieteHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MGewerbeMwStJNHilfe
        '
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.Location = New System.Drawing.Point(763, 276)
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.Name = "LblEht1Tab1MGewerbeMwStJNHilfe"
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.Size = New System.Drawing.Size(27, 19)
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.TabIndex = 329
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.Text = "?"
        Me.LblEht1Tab1MGewerbeMwStJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MVKGSMieteHilfe
        '
        Me.LblEht1Tab1MVKGSMieteHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MVKGSMieteHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MVKGSMieteHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MVKGSMieteHilfe.Location = New System.Drawing.Point(316, 331)
        Me.LblEht1Tab1MVKGSMieteHilfe.Name = "LblEht1Tab1MVKGSMieteHilfe"
        Me.LblEht1Tab1MVKGSMieteHilfe.Size = New System.Drawing.Size(30, 18)
        Me.LblEht1Tab1MVKGSMieteHilfe.TabIndex = 327
        Me.LblEht1Tab1MVKGSMieteHilfe.Text = "?"
        Me.LblEht1Tab1MVKGSMieteHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1EGewerbeVStJNHilfe
        '
        Me.LblEht1Tab1EGewerbeVStJNHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1EGewerbeVStJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EGewerbeVStJNHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1EGewerbeVStJNHilfe.Location = New System.Drawing.Point(435, 102)
        Me.LblEht1Tab1EGewerbeVStJNHilfe.Name = "LblEht1Tab1EGewerbeVStJNHilfe"
        Me.LblEht1Tab1EGewerbeVStJNHilfe.Size = New System.Drawing.Size(33, 18)
        Me.LblEht1Tab1EGewerbeVStJNHilfe.TabIndex = 326
        Me.LblEht1Tab1EGewerbeVStJNHilfe.Text = "?"
        Me.LblEht1Tab1EGewerbeVStJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MahnGebHilfe
        '
        Me.LblEht1Tab1MahnGebHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MahnGebHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MahnGebHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MahnGebHilfe.Location = New System.Drawing.Point(482, 70)
        Me.LblEht1Tab1MahnGebHilfe.Name = "LblEht1Tab1MahnGebHilfe"
        Me.LblEht1Tab1MahnGebHilfe.Size = New System.Drawing.Size(29, 20)
        Me.LblEht1Tab1MahnGebHilfe.TabIndex = 323
        Me.LblEht1Tab1MahnGebHilfe.Text = "?"
        Me.LblEht1Tab1MahnGebHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1ELRueck1Hilfe
        '
        Me.LblEht1Tab1ELRueck1Hilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1ELRueck1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELRueck1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1ELRueck1Hilfe.Location = New System.Drawing.Point(757, 157)
        Me.LblEht1Tab1ELRueck1Hilfe.Name = "LblEht1Tab1ELRueck1Hilfe"
        Me.LblEht1Tab1ELRueck1Hilfe.Size = New System.Drawing.Size(23, 19)
        Me.LblEht1Tab1ELRueck1Hilfe.TabIndex = 322
        Me.LblEht1Tab1ELRueck1Hilfe.Text = "?"
        Me.LblEht1Tab1ELRueck1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1ELNKHilfe
        '
        Me.LblEht1Tab1ELNKHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1ELNKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1ELNKHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1ELNKHilfe.Location = New System.Drawing.Point(753, 129)
        Me.LblEht1Tab1ELNKHilfe.Name = "LblEht1Tab1ELNKHilfe"
        Me.LblEht1Tab1ELNKHilfe.Size = New System.Drawing.Size(23, 21)
        Me.LblEht1Tab1ELNKHilfe.TabIndex = 321
        Me.LblEht1Tab1ELNKHilfe.Text = "?"
        Me.LblEht1Tab1ELNKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1EVNKHilfe
        '
        Me.LblEht1Tab1EVNKHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1EVNKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1EVNKHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1EVNKHilfe.Location = New System.Drawing.Point(299, 125)
        Me.LblEht1Tab1EVNKHilfe.Name = "LblEht1Tab1EVNKHilfe"
        Me.LblEht1Tab1EVNKHilfe.Size = New System.Drawing.Size(23, 19)
        Me.LblEht1Tab1EVNKHilfe.TabIndex = 320
        Me.LblEht1Tab1EVNKHilfe.Text = "?"
        Me.LblEht1Tab1EVNKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab1MahnJNHilfe
        '
        Me.LblEht1Tab1MahnJNHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblEht1Tab1MahnJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab1MahnJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab1MahnJNHilfe.Location = New System.Drawing.Point(793, 71)
        Me.LblEht1Tab1MahnJNHilfe.Name = "LblEht1Tab1MahnJNHilfe"
        Me.LblEht1Tab1MahnJNHilfe.Size = New System.Drawing.Size(23, 19)
        Me.LblEht1Tab1MahnJNHilfe.TabIndex = 318
        Me.LblEht1Tab1MahnJNHilfe.Text = "?"
        Me.LblEht1Tab1MahnJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPEht1Tab1MMiete5Bis
        '
        Me.DTPEht1Tab1MMiete5Bis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete5Bis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete5Bis.Location = New System.Drawing.Point(304, 476)
        Me.DTPEht1Tab1MMiete5Bis.Name = "DTPEht1Tab1MMiete5Bis"
        Me.DTPEht1Tab1MMiete5Bis.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete5Bis.Size = New System.Drawing.Size(143, 25)
        Me.DTPEht1Tab1MMiete5Bis.TabIndex = 91
        '
        'DTPEht1Tab1MMiete5Von
        '
        Me.DTPEht1Tab1MMiete5Von.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete5Von.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete5Von.Location = New System.Drawing.Point(51, 471)
        Me.DTPEht1Tab1MMiete5Von.Name = "DTPEht1Tab1MMiete5Von"
        Me.DTPEht1Tab1MMiete5Von.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete5Von.Size = New System.Drawing.Size(116, 25)
        Me.DTPEht1Tab1MMiete5Von.TabIndex = 90
        '
        'DTPEht1Tab1MMiete4Bis
        '
        Me.DTPEht1Tab1MMiete4Bis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete4Bis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete4Bis.Location = New System.Drawing.Point(304, 449)
        Me.DTPEht1Tab1MMiete4Bis.Name = "DTPEht1Tab1MMiete4Bis"
        Me.DTPEht1Tab1MMiete4Bis.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete4Bis.Size = New System.Drawing.Size(143, 25)
        Me.DTPEht1Tab1MMiete4Bis.TabIndex = 86
        '
        'DTPEht1Tab1MMiete4Von
        '
        Me.DTPEht1Tab1MMiete4Von.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete4Von.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete4Von.Location = New System.Drawing.Point(51, 449)
        Me.DTPEht1Tab1MMiete4Von.Name = "DTPEht1Tab1MMiete4Von"
        Me.DTPEht1Tab1MMiete4Von.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete4Von.Size = New System.Drawing.Size(122, 25)
        Me.DTPEht1Tab1MMiete4Von.TabIndex = 85
        '
        'DTPEht1Tab1MMiete3Bis
        '
        Me.DTPEht1Tab1MMiete3Bis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete3Bis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete3Bis.Location = New System.Drawing.Point(304, 426)
        Me.DTPEht1Tab1MMiete3Bis.Name = "DTPEht1Tab1MMiete3Bis"
        Me.DTPEht1Tab1MMiete3Bis.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete3Bis.Size = New System.Drawing.Size(141, 25)
        Me.DTPEht1Tab1MMiete3Bis.TabIndex = 81
        '
        'DTPEht1Tab1MMiete3Von
        '
        Me.DTPEht1Tab1MMiete3Von.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete3Von.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete3Von.Location = New System.Drawing.Point(51, 423)
        Me.DTPEht1Tab1MMiete3Von.Name = "DTPEht1Tab1MMiete3Von"
        Me.DTPEht1Tab1MMiete3Von.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete3Von.Size = New System.Drawing.Size(122, 25)
        Me.DTPEht1Tab1MMiete3Von.TabIndex = 80
        '
        'DTPEht1Tab1MMiete2Bis
        '
        Me.DTPEht1Tab1MMiete2Bis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete2Bis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete2Bis.Location = New System.Drawing.Point(304, 402)
        Me.DTPEht1Tab1MMiete2Bis.Name = "DTPEht1Tab1MMiete2Bis"
        Me.DTPEht1Tab1MMiete2Bis.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete2Bis.Size = New System.Drawing.Size(143, 25)
        Me.DTPEht1Tab1MMiete2Bis.TabIndex = 76
        '
        'DTPEht1Tab1MMiete2Von
        '
        Me.DTPEht1Tab1MMiete2Von.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete2Von.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete2Von.Location = New System.Drawing.Point(52, 402)
        Me.DTPEht1Tab1MMiete2Von.Name = "DTPEht1Tab1MMiete2Von"
        Me.DTPEht1Tab1MMiete2Von.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete2Von.Size = New System.Drawing.Size(121, 22)
        Me.DTPEht1Tab1MMiete2Von.TabIndex = 75
        '
        'DTPEht1Tab1MMiete1Bis
        '
        Me.DTPEht1Tab1MMiete1Bis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete1Bis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete1Bis.Location = New System.Drawing.Point(304, 380)
        Me.DTPEht1Tab1MMiete1Bis.Name = "DTPEht1Tab1MMiete1Bis"
        Me.DTPEht1Tab1MMiete1Bis.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DTPEht1Tab1MMiete1Bis.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete1Bis.Size = New System.Drawing.Size(143, 25)
        Me.DTPEht1Tab1MMiete1Bis.TabIndex = 71
        '
        'DTPEht1Tab1MMiete1Von
        '
        Me.DTPEht1Tab1MMiete1Von.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPEht1Tab1MMiete1Von.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab1MMiete1Von.Location = New System.Drawing.Point(51, 382)
        Me.DTPEht1Tab1MMiete1Von.Name = "DTPEht1Tab1MMiete1Von"
        Me.DTPEht1Tab1MMiete1Von.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DTPEht1Tab1MMiete1Von.ShowCheckBox = True
        Me.DTPEht1Tab1MMiete1Von.Size = New System.Drawing.Size(123, 25)
        Me.DTPEht1Tab1MMiete1Von.TabIndex = 70
        '
        'TxtEht1Tab1MUmlAusf
        '
        Me.TxtEht1Tab1MUmlAusf.AcceptsReturn = True
        Me.TxtEht1Tab1MUmlAusf.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MUmlAusf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MUmlAusf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MUmlAusf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MUmlAusf.Location = New System.Drawing.Point(203, 273)
        Me.TxtEht1Tab1MUmlAusf.MaxLength = 0
        Me.TxtEht1Tab1MUmlAusf.Name = "TxtEht1Tab1MUmlAusf"
        Me.TxtEht1Tab1MUmlAusf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MUmlAusf.Size = New System.Drawing.Size(108, 27)
        Me.TxtEht1Tab1MUmlAusf.TabIndex = 63
        Me.TxtEht1Tab1MUmlAusf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MLNK
        '
        Me.TxtEht1Tab1MLNK.AcceptsReturn = True
        Me.TxtEht1Tab1MLNK.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MLNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MLNK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MLNK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MLNK.Location = New System.Drawing.Point(624, 302)
        Me.TxtEht1Tab1MLNK.MaxLength = 0
        Me.TxtEht1Tab1MLNK.Name = "TxtEht1Tab1MLNK"
        Me.TxtEht1Tab1MLNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MLNK.Size = New System.Drawing.Size(129, 27)
        Me.TxtEht1Tab1MLNK.TabIndex = 66
        Me.TxtEht1Tab1MLNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MSMiete5
        '
        Me.TxtEht1Tab1MSMiete5.AcceptsReturn = True
        Me.TxtEht1Tab1MSMiete5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MSMiete5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MSMiete5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MSMiete5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MSMiete5.Location = New System.Drawing.Point(685, 472)
        Me.TxtEht1Tab1MSMiete5.MaxLength = 0
        Me.TxtEht1Tab1MSMiete5.Name = "TxtEht1Tab1MSMiete5"
        Me.TxtEht1Tab1MSMiete5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MSMiete5.Size = New System.Drawing.Size(126, 27)
        Me.TxtEht1Tab1MSMiete5.TabIndex = 94
        Me.TxtEht1Tab1MSMiete5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MSMiete4
        '
        Me.TxtEht1Tab1MSMiete4.AcceptsReturn = True
        Me.TxtEht1Tab1MSMiete4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MSMiete4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MSMiete4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MSMiete4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MSMiete4.Location = New System.Drawing.Point(685, 447)
        Me.TxtEht1Tab1MSMiete4.MaxLength = 0
        Me.TxtEht1Tab1MSMiete4.Name = "TxtEht1Tab1MSMiete4"
        Me.TxtEht1Tab1MSMiete4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MSMiete4.Size = New System.Drawing.Size(128, 27)
        Me.TxtEht1Tab1MSMiete4.TabIndex = 89
        Me.TxtEht1Tab1MSMiete4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MSMiete3
        '
        Me.TxtEht1Tab1MSMiete3.AcceptsReturn = True
        Me.TxtEht1Tab1MSMiete3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MSMiete3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MSMiete3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MSMiete3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MSMiete3.Location = New System.Drawing.Point(690, 425)
        Me.TxtEht1Tab1MSMiete3.MaxLength = 0
        Me.TxtEht1Tab1MSMiete3.Name = "TxtEht1Tab1MSMiete3"
        Me.TxtEht1Tab1MSMiete3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MSMiete3.Size = New System.Drawing.Size(126, 27)
        Me.TxtEht1Tab1MSMiete3.TabIndex = 84
        Me.TxtEht1Tab1MSMiete3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MSMiete2
        '
        Me.TxtEht1Tab1MSMiete2.AcceptsReturn = True
        Me.TxtEht1Tab1MSMiete2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MSMiete2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MSMiete2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MSMiete2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MSMiete2.Location = New System.Drawing.Point(690, 401)
        Me.TxtEht1Tab1MSMiete2.MaxLength = 0
        Me.TxtEht1Tab1MSMiete2.Name = "TxtEht1Tab1MSMiete2"
        Me.TxtEht1Tab1MSMiete2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MSMiete2.Size = New System.Drawing.Size(126, 27)
        Me.TxtEht1Tab1MSMiete2.TabIndex = 79
        Me.TxtEht1Tab1MSMiete2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MSMiete1
        '
        Me.TxtEht1Tab1MSMiete1.AcceptsReturn = True
        Me.TxtEht1Tab1MSMiete1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MSMiete1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MSMiete1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MSMiete1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MSMiete1.Location = New System.Drawing.Point(687, 376)
        Me.TxtEht1Tab1MSMiete1.MaxLength = 0
        Me.TxtEht1Tab1MSMiete1.Name = "TxtEht1Tab1MSMiete1"
        Me.TxtEht1Tab1MSMiete1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MSMiete1.Size = New System.Drawing.Size(126, 27)
        Me.TxtEht1Tab1MSMiete1.TabIndex = 74
        Me.TxtEht1Tab1MSMiete1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MGMiete5
        '
        Me.TxtEht1Tab1MGMiete5.AcceptsReturn = True
        Me.TxtEht1Tab1MGMiete5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MGMiete5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MGMiete5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MGMiete5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MGMiete5.Location = New System.Drawing.Point(566, 472)
        Me.TxtEht1Tab1MGMiete5.MaxLength = 0
        Me.TxtEht1Tab1MGMiete5.Name = "TxtEht1Tab1MGMiete5"
        Me.TxtEht1Tab1MGMiete5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MGMiete5.Size = New System.Drawing.Size(105, 27)
        Me.TxtEht1Tab1MGMiete5.TabIndex = 93
        Me.TxtEht1Tab1MGMiete5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MGMiete4
        '
        Me.TxtEht1Tab1MGMiete4.AcceptsReturn = True
        Me.TxtEht1Tab1MGMiete4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MGMiete4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MGMiete4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MGMiete4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MGMiete4.Location = New System.Drawing.Point(566, 447)
        Me.TxtEht1Tab1MGMiete4.MaxLength = 0
        Me.TxtEht1Tab1MGMiete4.Name = "TxtEht1Tab1MGMiete4"
        Me.TxtEht1Tab1MGMiete4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MGMiete4.Size = New System.Drawing.Size(97, 27)
        Me.TxtEht1Tab1MGMiete4.TabIndex = 88
        Me.TxtEht1Tab1MGMiete4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MGMiete3
        '
        Me.TxtEht1Tab1MGMiete3.AcceptsReturn = True
        Me.TxtEht1Tab1MGMiete3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MGMiete3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MGMiete3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MGMiete3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MGMiete3.Location = New System.Drawing.Point(564, 422)
        Me.TxtEht1Tab1MGMiete3.MaxLength = 0
        Me.TxtEht1Tab1MGMiete3.Name = "TxtEht1Tab1MGMiete3"
        Me.TxtEht1Tab1MGMiete3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MGMiete3.Size = New System.Drawing.Size(98, 27)
        Me.TxtEht1Tab1MGMiete3.TabIndex = 83
        Me.TxtEht1Tab1MGMiete3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MGMiete2
        '
        Me.TxtEht1Tab1MGMiete2.AcceptsReturn = True
        Me.TxtEht1Tab1MGMiete2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MGMiete2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MGMiete2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MGMiete2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MGMiete2.Location = New System.Drawing.Point(565, 400)
        Me.TxtEht1Tab1MGMiete2.MaxLength = 0
        Me.TxtEht1Tab1MGMiete2.Name = "TxtEht1Tab1MGMiete2"
        Me.TxtEht1Tab1MGMiete2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MGMiete2.Size = New System.Drawing.Size(97, 27)
        Me.TxtEht1Tab1MGMiete2.TabIndex = 78
        Me.TxtEht1Tab1MGMiete2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MGMiete1
        '
        Me.TxtEht1Tab1MGMiete1.AcceptsReturn = True
        Me.TxtEht1Tab1MGMiete1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MGMiete1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MGMiete1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MGMiete1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MGMiete1.Location = New System.Drawing.Point(562, 376)
        Me.TxtEht1Tab1MGMiete1.MaxLength = 0
        Me.TxtEht1Tab1MGMiete1.Name = "TxtEht1Tab1MGMiete1"
        Me.TxtEht1Tab1MGMiete1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MGMiete1.Size = New System.Drawing.Size(101, 27)
        Me.TxtEht1Tab1MGMiete1.TabIndex = 73
        Me.TxtEht1Tab1MGMiete1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MKMiete5
        '
        Me.TxtEht1Tab1MKMiete5.AcceptsReturn = True
        Me.TxtEht1Tab1MKMiete5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MKMiete5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MKMiete5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MKMiete5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MKMiete5.Location = New System.Drawing.Point(453, 472)
        Me.TxtEht1Tab1MKMiete5.MaxLength = 0
        Me.TxtEht1Tab1MKMiete5.Name = "TxtEht1Tab1MKMiete5"
        Me.TxtEht1Tab1MKMiete5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MKMiete5.Size = New System.Drawing.Size(107, 27)
        Me.TxtEht1Tab1MKMiete5.TabIndex = 92
        Me.TxtEht1Tab1MKMiete5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MKMiete4
        '
        Me.TxtEht1Tab1MKMiete4.AcceptsReturn = True
        Me.TxtEht1Tab1MKMiete4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MKMiete4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MKMiete4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MKMiete4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MKMiete4.Location = New System.Drawing.Point(451, 447)
        Me.TxtEht1Tab1MKMiete4.MaxLength = 0
        Me.TxtEht1Tab1MKMiete4.Name = "TxtEht1Tab1MKMiete4"
        Me.TxtEht1Tab1MKMiete4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MKMiete4.Size = New System.Drawing.Size(107, 27)
        Me.TxtEht1Tab1MKMiete4.TabIndex = 87
        Me.TxtEht1Tab1MKMiete4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MKMiete3
        '
        Me.TxtEht1Tab1MKMiete3.AcceptsReturn = True
        Me.TxtEht1Tab1MKMiete3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab1MKMiete3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab1MKMiete3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab1MKMiete3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab1MKMiete3.Location = New System.Drawing.Point(453, 422)
        Me.TxtEht1Tab1MKMiete3.MaxLength = 0
        Me.TxtEht1Tab1MKMiete3.Name = "TxtEht1Tab1MKMiete3"
        Me.TxtEht1Tab1MKMiete3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab1MKMiete3.Size = New System.Drawing.Size(107, 27)
        Me.TxtEht1Tab1MKMiete3.TabIndex = 82
        Me.TxtEht1Tab1MKMiete3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEht1Tab1MKMiete2
        '
        Me.TxtEht1Tab1MKMiete2.AcceptsReturn = True
        Me.TxtEht1Tab1MKMiete2.BackColor = System.Drawing.SystemColors.Window
    End Sub
End Class
