Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

#Region "InitializeComponent"
    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        TabPage0.Controls.Add(Me.LblEht1Tab0Lage)
        TabPage0.Controls.Add(Me.LblEht1Tab0EhtArt)
        TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr2)
        TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr2b)
        TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr1)
        TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr1b)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Name1)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Name2)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Str)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Land)
        TabPage0.Controls.Add(Me.TxtEht1Tab0PLZ)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Ort)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Anrede1)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Anrede2)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Tele1)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Tele2)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Handy1)
        TabPage0.Controls.Add(Me.TxtEht1Tab0EMail1)
        TabPage0.Controls.Add(Me.TxtEht1Tab0AlphaCode)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Bem1)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Bem2)
        TabPage0.Controls.Add(Me.TxtEht1Tab0Lage)
        TabPage0.Controls.Add(Me.CboEht1Tab0EhtArt)
        TabPage0.Controls.Add(Me.TxtEht1Tab0EhtNr2)
        TabPage0.Controls.Add(Me.TxtEht1Tab0EhtNr1)
        TabPage0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPage0.Location = New System.Drawing.Point(4, 31)
        TabPage0.Name = "TabPage0"
        TabPage0.Size = New System.Drawing.Size(921, 489)
        TabPage0.TabIndex = 0
        TabPage0.Text = "Allgemein "
        '
        'LblEht1Tab0Ueb1
        '
        Me.LblEht1Tab0Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Ueb1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0Ueb1.Location = New System.Drawing.Point(3, 12)
        Me.LblEht1Tab0Ueb1.Name = "LblEht1Tab0Ueb1"
        Me.LblEht1Tab0Ueb1.Size = New System.Drawing.Size(811, 22)
        Me.LblEht1Tab0Ueb1.TabIndex = 295
        Me.LblEht1Tab0Ueb1.Text = "LblEht1Tab0Ueb1"
        Me.LblEht1Tab0Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEht1Tab0LeerJN
        '
        Me.PanelEht1Tab0LeerJN.BackColor = System.Drawing.Color.White
        Me.PanelEht1Tab0LeerJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEht1Tab0LeerJN.Controls.Add(Me.RadioEht1Tab0LeerN)
        Me.PanelEht1Tab0LeerJN.Controls.Add(Me.RadioEht1Tab0LeerJ)
        Me.PanelEht1Tab0LeerJN.ForeColor = System.Drawing.Color.Black
        Me.PanelEht1Tab0LeerJN.Location = New System.Drawing.Point(596, 104)
        Me.PanelEht1Tab0LeerJN.Name = "PanelEht1Tab0LeerJN"
        Me.PanelEht1Tab0LeerJN.Size = New System.Drawing.Size(144, 24)
        Me.PanelEht1Tab0LeerJN.TabIndex = 10
        '
        'RadioEht1Tab0LeerN
        '
        Me.RadioEht1Tab0LeerN.Location = New System.Drawing.Point(77, 5)
        Me.RadioEht1Tab0LeerN.Name = "RadioEht1Tab0LeerN"
        Me.RadioEht1Tab0LeerN.Size = New System.Drawing.Size(60, 21)
        Me.RadioEht1Tab0LeerN.TabIndex = 1
        Me.RadioEht1Tab0LeerN.TabStop = True
        Me.RadioEht1Tab0LeerN.Text = "Nein"
        Me.RadioEht1Tab0LeerN.UseVisualStyleBackColor = True
        '
        'RadioEht1Tab0LeerJ
        '
        Me.RadioEht1Tab0LeerJ.Location = New System.Drawing.Point(3, 3)
        Me.RadioEht1Tab0LeerJ.Name = "RadioEht1Tab0LeerJ"
        Me.RadioEht1Tab0LeerJ.Size = New System.Drawing.Size(53, 20)
        Me.RadioEht1Tab0LeerJ.TabIndex = 0
        Me.RadioEht1Tab0LeerJ.TabStop = True
        Me.RadioEht1Tab0LeerJ.Text = "Ja"
        Me.RadioEht1Tab0LeerJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioEht1Tab0LeerJ.UseVisualStyleBackColor = True
        '
        'LblEht1Tab0Termi1Hilfe
        '
        Me.LblEht1Tab0Termi1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0Termi1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Termi1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0Termi1Hilfe.Location = New System.Drawing.Point(683, 428)
        Me.LblEht1Tab0Termi1Hilfe.Name = "LblEht1Tab0Termi1Hilfe"
        Me.LblEht1Tab0Termi1Hilfe.Size = New System.Drawing.Size(39, 20)
        Me.LblEht1Tab0Termi1Hilfe.TabIndex = 260
        Me.LblEht1Tab0Termi1Hilfe.Text = "?"
        Me.LblEht1Tab0Termi1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0AlphaCodeHilfe
        '
        Me.LblEht1Tab0AlphaCodeHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0AlphaCodeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0AlphaCodeHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0AlphaCodeHilfe.Location = New System.Drawing.Point(273, 359)
        Me.LblEht1Tab0AlphaCodeHilfe.Name = "LblEht1Tab0AlphaCodeHilfe"
        Me.LblEht1Tab0AlphaCodeHilfe.Size = New System.Drawing.Size(26, 20)
        Me.LblEht1Tab0AlphaCodeHilfe.TabIndex = 259
        Me.LblEht1Tab0AlphaCodeHilfe.Text = "?"
        Me.LblEht1Tab0AlphaCodeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0VEndHilfe
        '
        Me.LblEht1Tab0VEndHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0VEndHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VEndHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0VEndHilfe.Location = New System.Drawing.Point(553, 380)
        Me.LblEht1Tab0VEndHilfe.Name = "LblEht1Tab0VEndHilfe"
        Me.LblEht1Tab0VEndHilfe.Size = New System.Drawing.Size(28, 16)
        Me.LblEht1Tab0VEndHilfe.TabIndex = 255
        Me.LblEht1Tab0VEndHilfe.Text = "?"
        Me.LblEht1Tab0VEndHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0VBegHilfe
        '
        Me.LblEht1Tab0VBegHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0VBegHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VBegHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0VBegHilfe.Location = New System.Drawing.Point(273, 379)
        Me.LblEht1Tab0VBegHilfe.Name = "LblEht1Tab0VBegHilfe"
        Me.LblEht1Tab0VBegHilfe.Size = New System.Drawing.Size(26, 19)
        Me.LblEht1Tab0VBegHilfe.TabIndex = 254
        Me.LblEht1Tab0VBegHilfe.Text = "?"
        Me.LblEht1Tab0VBegHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0LeerJNHilfe
        '
        Me.LblEht1Tab0LeerJNHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0LeerJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0LeerJNHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0LeerJNHilfe.Location = New System.Drawing.Point(746, 105)
        Me.LblEht1Tab0LeerJNHilfe.Name = "LblEht1Tab0LeerJNHilfe"
        Me.LblEht1Tab0LeerJNHilfe.Size = New System.Drawing.Size(26, 23)
        Me.LblEht1Tab0LeerJNHilfe.TabIndex = 253
        Me.LblEht1Tab0LeerJNHilfe.Text = "?"
        Me.LblEht1Tab0LeerJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0EhtArtHilfe
        '
        Me.LblEht1Tab0EhtArtHilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtArtHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtArtHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0EhtArtHilfe.Location = New System.Drawing.Point(480, 102)
        Me.LblEht1Tab0EhtArtHilfe.Name = "LblEht1Tab0EhtArtHilfe"
        Me.LblEht1Tab0EhtArtHilfe.Size = New System.Drawing.Size(23, 19)
        Me.LblEht1Tab0EhtArtHilfe.TabIndex = 252
        Me.LblEht1Tab0EhtArtHilfe.Text = "?"
        Me.LblEht1Tab0EhtArtHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0EhtNr2Hilfe
        '
        Me.LblEht1Tab0EhtNr2Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtNr2Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr2Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0EhtNr2Hilfe.Location = New System.Drawing.Point(200, 62)
        Me.LblEht1Tab0EhtNr2Hilfe.Name = "LblEht1Tab0EhtNr2Hilfe"
        Me.LblEht1Tab0EhtNr2Hilfe.Size = New System.Drawing.Size(29, 27)
        Me.LblEht1Tab0EhtNr2Hilfe.TabIndex = 251
        Me.LblEht1Tab0EhtNr2Hilfe.Text = "?"
        Me.LblEht1Tab0EhtNr2Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEht1Tab0EhtNr1Hilfe
        '
        Me.LblEht1Tab0EhtNr1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblEht1Tab0EhtNr1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEht1Tab0EhtNr1Hilfe.Location = New System.Drawing.Point(206, 40)
        Me.LblEht1Tab0EhtNr1Hilfe.Name = "LblEht1Tab0EhtNr1Hilfe"
        Me.LblEht1Tab0EhtNr1Hilfe.Size = New System.Drawing.Size(18, 18)
        Me.LblEht1Tab0EhtNr1Hilfe.TabIndex = 250
        Me.LblEht1Tab0EhtNr1Hilfe.Text = "?"
        Me.LblEht1Tab0EhtNr1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEht1Tab0Handy2
        '
        Me.TxtEht1Tab0Handy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Handy2.Location = New System.Drawing.Point(341, 295)
        Me.TxtEht1Tab0Handy2.MaxLength = 25
        Me.TxtEht1Tab0Handy2.Name = "TxtEht1Tab0Handy2"
        Me.TxtEht1Tab0Handy2.Size = New System.Drawing.Size(206, 25)
        Me.TxtEht1Tab0Handy2.TabIndex = 23
        '
        'LblEht1Tab0EMail1
        '
        Me.LblEht1Tab0EMail1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EMail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EMail1.Location = New System.Drawing.Point(51, 319)
        Me.LblEht1Tab0EMail1.Name = "LblEht1Tab0EMail1"
        Me.LblEht1Tab0EMail1.Size = New System.Drawing.Size(89, 19)
        Me.LblEht1Tab0EMail1.TabIndex = 249
        Me.LblEht1Tab0EMail1.Text = "E-Mail 1 "
        Me.LblEht1Tab0EMail1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEht1Tab0EMail2
        '
        Me.TxtEht1Tab0EMail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EMail2.Location = New System.Drawing.Point(148, 335)
        Me.TxtEht1Tab0EMail2.MaxLength = 50
        Me.TxtEht1Tab0EMail2.Name = "TxtEht1Tab0EMail2"
        Me.TxtEht1Tab0EMail2.Size = New System.Drawing.Size(404, 25)
        Me.TxtEht1Tab0EMail2.TabIndex = 25
        '
        'LblEht1Tab0EMail2
        '
        Me.LblEht1Tab0EMail2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EMail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EMail2.Location = New System.Drawing.Point(48, 338)
        Me.LblEht1Tab0EMail2.Name = "LblEht1Tab0EMail2"
        Me.LblEht1Tab0EMail2.Size = New System.Drawing.Size(97, 21)
        Me.LblEht1Tab0EMail2.TabIndex = 248
        Me.LblEht1Tab0EMail2.Text = "E-Mail 2 "
        Me.LblEht1Tab0EMail2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Ort
        '
        Me.LblEht1Tab0Ort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Ort.Location = New System.Drawing.Point(337, 198)
        Me.LblEht1Tab0Ort.Name = "LblEht1Tab0Ort"
        Me.LblEht1Tab0Ort.Size = New System.Drawing.Size(39, 16)
        Me.LblEht1Tab0Ort.TabIndex = 247
        Me.LblEht1Tab0Ort.Text = "Ort"
        Me.LblEht1Tab0Ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0PLZ
        '
        Me.LblEht1Tab0PLZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0PLZ.Location = New System.Drawing.Point(213, 196)
        Me.LblEht1Tab0PLZ.Name = "LblEht1Tab0PLZ"
        Me.LblEht1Tab0PLZ.Size = New System.Drawing.Size(36, 18)
        Me.LblEht1Tab0PLZ.TabIndex = 246
        Me.LblEht1Tab0PLZ.Text = "PLZ"
        Me.LblEht1Tab0PLZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPEht1Tab0Termi2
        '
        Me.DTPEht1Tab0Termi2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0Termi2.Location = New System.Drawing.Point(559, 454)
        Me.DTPEht1Tab0Termi2.Name = "DTPEht1Tab0Termi2"
        Me.DTPEht1Tab0Termi2.Size = New System.Drawing.Size(112, 25)
        Me.DTPEht1Tab0Termi2.TabIndex = 35
        '
        'DTPEht1Tab0Termi1
        '
        Me.DTPEht1Tab0Termi1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0Termi1.Location = New System.Drawing.Point(561, 423)
        Me.DTPEht1Tab0Termi1.Name = "DTPEht1Tab0Termi1"
        Me.DTPEht1Tab0Termi1.Size = New System.Drawing.Size(111, 25)
        Me.DTPEht1Tab0Termi1.TabIndex = 33
        '
        'DTPEht1Tab0VEnd
        '
        Me.DTPEht1Tab0VEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0VEnd.Location = New System.Drawing.Point(429, 379)
        Me.DTPEht1Tab0VEnd.Name = "DTPEht1Tab0VEnd"
        Me.DTPEht1Tab0VEnd.ShowCheckBox = True
        Me.DTPEht1Tab0VEnd.Size = New System.Drawing.Size(118, 25)
        Me.DTPEht1Tab0VEnd.TabIndex = 28
        '
        'DTPEht1Tab0VBeg
        '
        Me.DTPEht1Tab0VBeg.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEht1Tab0VBeg.Location = New System.Drawing.Point(149, 379)
        Me.DTPEht1Tab0VBeg.Name = "DTPEht1Tab0VBeg"
        Me.DTPEht1Tab0VBeg.ShowCheckBox = True
        Me.DTPEht1Tab0VBeg.Size = New System.Drawing.Size(118, 25)
        Me.DTPEht1Tab0VBeg.TabIndex = 27
        '
        'LblEht1Tab0Name1
        '
        Me.LblEht1Tab0Name1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Name1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Name1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Name1.Location = New System.Drawing.Point(21, 124)
        Me.LblEht1Tab0Name1.Name = "LblEht1Tab0Name1"
        Me.LblEht1Tab0Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Name1.Size = New System.Drawing.Size(119, 19)
        Me.LblEht1Tab0Name1.TabIndex = 127
        Me.LblEht1Tab0Name1.Text = "Name 1. Zeile "
        Me.LblEht1Tab0Name1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Name2
        '
        Me.LblEht1Tab0Name2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Name2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Name2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Name2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Name2.Location = New System.Drawing.Point(19, 148)
        Me.LblEht1Tab0Name2.Name = "LblEht1Tab0Name2"
        Me.LblEht1Tab0Name2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Name2.Size = New System.Drawing.Size(121, 19)
        Me.LblEht1Tab0Name2.TabIndex = 128
        Me.LblEht1Tab0Name2.Text = "Name 2. Zeile "
        Me.LblEht1Tab0Name2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Str
        '
        Me.LblEht1Tab0Str.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Str.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Str.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Str.Location = New System.Drawing.Point(5, 175)
        Me.LblEht1Tab0Str.Name = "LblEht1Tab0Str"
        Me.LblEht1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Str.Size = New System.Drawing.Size(135, 19)
        Me.LblEht1Tab0Str.TabIndex = 129
        Me.LblEht1Tab0Str.Text = "Straße "
        Me.LblEht1Tab0Str.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Land
        '
        Me.LblEht1Tab0Land.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Land.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Land.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Land.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Land.Location = New System.Drawing.Point(1, 197)
        Me.LblEht1Tab0Land.Name = "LblEht1Tab0Land"
        Me.LblEht1Tab0Land.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Land.Size = New System.Drawing.Size(141, 17)
        Me.LblEht1Tab0Land.TabIndex = 130
        Me.LblEht1Tab0Land.Text = "Länderkennzeichen "
        Me.LblEht1Tab0Land.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Anrede1
        '
        Me.LblEht1Tab0Anrede1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Anrede1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Anrede1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Anrede1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Anrede1.Location = New System.Drawing.Point(21, 223)
        Me.LblEht1Tab0Anrede1.Name = "LblEht1Tab0Anrede1"
        Me.LblEht1Tab0Anrede1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Anrede1.Size = New System.Drawing.Size(119, 23)
        Me.LblEht1Tab0Anrede1.TabIndex = 131
        Me.LblEht1Tab0Anrede1.Text = "Anrede im Brief "
        Me.LblEht1Tab0Anrede1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Anrede2
        '
        Me.LblEht1Tab0Anrede2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Anrede2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Anrede2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Anrede2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Anrede2.Location = New System.Drawing.Point(14, 247)
        Me.LblEht1Tab0Anrede2.Name = "LblEht1Tab0Anrede2"
        Me.LblEht1Tab0Anrede2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Anrede2.Size = New System.Drawing.Size(122, 21)
        Me.LblEht1Tab0Anrede2.TabIndex = 132
        Me.LblEht1Tab0Anrede2.Text = "Anrede 2. Zeile "
        Me.LblEht1Tab0Anrede2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Tele12
        '
        Me.LblEht1Tab0Tele12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Tele12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Tele12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Tele12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Tele12.Location = New System.Drawing.Point(-3, 273)
        Me.LblEht1Tab0Tele12.Name = "LblEht1Tab0Tele12"
        Me.LblEht1Tab0Tele12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Tele12.Size = New System.Drawing.Size(143, 19)
        Me.LblEht1Tab0Tele12.TabIndex = 133
        Me.LblEht1Tab0Tele12.Text = "Telefon 1 / Telefon 2 "
        Me.LblEht1Tab0Tele12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Handy12
        '
        Me.LblEht1Tab0Handy12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Handy12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Handy12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Handy12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Handy12.Location = New System.Drawing.Point(12, 298)
        Me.LblEht1Tab0Handy12.Name = "LblEht1Tab0Handy12"
        Me.LblEht1Tab0Handy12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Handy12.Size = New System.Drawing.Size(130, 21)
        Me.LblEht1Tab0Handy12.TabIndex = 134
        Me.LblEht1Tab0Handy12.Text = "Handy 1 / Handy 2 "
        Me.LblEht1Tab0Handy12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0AlphaCode
        '
        Me.LblEht1Tab0AlphaCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0AlphaCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0AlphaCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0AlphaCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0AlphaCode.Location = New System.Drawing.Point(16, 359)
        Me.LblEht1Tab0AlphaCode.Name = "LblEht1Tab0AlphaCode"
        Me.LblEht1Tab0AlphaCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0AlphaCode.Size = New System.Drawing.Size(131, 17)
        Me.LblEht1Tab0AlphaCode.TabIndex = 135
        Me.LblEht1Tab0AlphaCode.Text = "Alpha-Code "
        Me.LblEht1Tab0AlphaCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0VBeg
        '
        Me.LblEht1Tab0VBeg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0VBeg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VBeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0VBeg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0VBeg.Location = New System.Drawing.Point(30, 379)
        Me.LblEht1Tab0VBeg.Name = "LblEht1Tab0VBeg"
        Me.LblEht1Tab0VBeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0VBeg.Size = New System.Drawing.Size(119, 19)
        Me.LblEht1Tab0VBeg.TabIndex = 136
        Me.LblEht1Tab0VBeg.Text = "Beginn am "
        Me.LblEht1Tab0VBeg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0VEnd
        '
        Me.LblEht1Tab0VEnd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0VEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0VEnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0VEnd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0VEnd.Location = New System.Drawing.Point(321, 383)
        Me.LblEht1Tab0VEnd.Name = "LblEht1Tab0VEnd"
        Me.LblEht1Tab0VEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0VEnd.Size = New System.Drawing.Size(97, 17)
        Me.LblEht1Tab0VEnd.TabIndex = 137
        Me.LblEht1Tab0VEnd.Text = " Ende bis "
        Me.LblEht1Tab0VEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Bem1
        '
        Me.LblEht1Tab0Bem1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Bem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Bem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Bem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Bem1.Location = New System.Drawing.Point(-1, 423)
        Me.LblEht1Tab0Bem1.Name = "LblEht1Tab0Bem1"
        Me.LblEht1Tab0Bem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Bem1.Size = New System.Drawing.Size(149, 19)
        Me.LblEht1Tab0Bem1.TabIndex = 141
        Me.LblEht1Tab0Bem1.Text = "Bemerkung / Termin "
        Me.LblEht1Tab0Bem1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Bem2
        '
        Me.LblEht1Tab0Bem2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Bem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Bem2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Bem2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Bem2.Location = New System.Drawing.Point(8, 454)
        Me.LblEht1Tab0Bem2.Name = "LblEht1Tab0Bem2"
        Me.LblEht1Tab0Bem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Bem2.Size = New System.Drawing.Size(141, 21)
        Me.LblEht1Tab0Bem2.TabIndex = 142
        Me.LblEht1Tab0Bem2.Text = "Bemerkung / Termin "
        Me.LblEht1Tab0Bem2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0LeerJN
        '
        Me.LblEht1Tab0LeerJN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0LeerJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0LeerJN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0LeerJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0LeerJN.Location = New System.Drawing.Point(509, 104)
        Me.LblEht1Tab0LeerJN.Name = "LblEht1Tab0LeerJN"
        Me.LblEht1Tab0LeerJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0LeerJN.Size = New System.Drawing.Size(81, 19)
        Me.LblEht1Tab0LeerJN.TabIndex = 143
        Me.LblEht1Tab0LeerJN.Text = "Leerstand ?"
        Me.LblEht1Tab0LeerJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0Lage
        '
        Me.LblEht1Tab0Lage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0Lage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0Lage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0Lage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0Lage.Location = New System.Drawing.Point(15, 102)
        Me.LblEht1Tab0Lage.Name = "LblEht1Tab0Lage"
        Me.LblEht1Tab0Lage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0Lage.Size = New System.Drawing.Size(125, 17)
        Me.LblEht1Tab0Lage.TabIndex = 144
        Me.LblEht1Tab0Lage.Text = "Lage im Haus "
        Me.LblEht1Tab0Lage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtArt
        '
        Me.LblEht1Tab0EhtArt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtArt.Location = New System.Drawing.Point(243, 103)
        Me.LblEht1Tab0EhtArt.Name = "LblEht1Tab0EhtArt"
        Me.LblEht1Tab0EhtArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtArt.Size = New System.Drawing.Size(97, 18)
        Me.LblEht1Tab0EhtArt.TabIndex = 145
        Me.LblEht1Tab0EhtArt.Text = "Art der Einheit "
        Me.LblEht1Tab0EhtArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtNr2
        '
        Me.LblEht1Tab0EhtNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr2.Location = New System.Drawing.Point(-1, 71)
        Me.LblEht1Tab0EhtNr2.Name = "LblEht1Tab0EhtNr2"
        Me.LblEht1Tab0EhtNr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr2.Size = New System.Drawing.Size(143, 19)
        Me.LblEht1Tab0EhtNr2.TabIndex = 146
        Me.LblEht1Tab0EhtNr2.Text = "Wohnungs-Nr. 2. Teil "
        Me.LblEht1Tab0EhtNr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtNr2b
        '
        Me.LblEht1Tab0EhtNr2b.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtNr2b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr2b.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr2b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr2b.Location = New System.Drawing.Point(235, 62)
        Me.LblEht1Tab0EhtNr2b.Name = "LblEht1Tab0EhtNr2b"
        Me.LblEht1Tab0EhtNr2b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr2b.Size = New System.Drawing.Size(527, 24)
        Me.LblEht1Tab0EhtNr2b.TabIndex = 147
        Me.LblEht1Tab0EhtNr2b.Text = " lfd. Nummer von 0 bis 99 der Woh.-Eigentümer/Mieter dieser Wohnung"
        Me.LblEht1Tab0EhtNr2b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEht1Tab0EhtNr1
        '
        Me.LblEht1Tab0EhtNr1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtNr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr1.Location = New System.Drawing.Point(6, 41)
        Me.LblEht1Tab0EhtNr1.Name = "LblEht1Tab0EhtNr1"
        Me.LblEht1Tab0EhtNr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr1.Size = New System.Drawing.Size(141, 17)
        Me.LblEht1Tab0EhtNr1.TabIndex = 148
        Me.LblEht1Tab0EhtNr1.Text = "Wohnungs-Nr. 1. Teil "
        Me.LblEht1Tab0EhtNr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEht1Tab0EhtNr1b
        '
        Me.LblEht1Tab0EhtNr1b.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEht1Tab0EhtNr1b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEht1Tab0EhtNr1b.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEht1Tab0EhtNr1b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEht1Tab0EhtNr1b.Location = New System.Drawing.Point(235, 34)
        Me.LblEht1Tab0EhtNr1b.Name = "LblEht1Tab0EhtNr1b"
        Me.LblEht1Tab0EhtNr1b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEht1Tab0EhtNr1b.Size = New System.Drawing.Size(524, 24)
        Me.LblEht1Tab0EhtNr1b.TabIndex = 149
        Me.LblEht1Tab0EhtNr1b.Text = " lfd. Nummer von 1 bis 999 der Wohnung im Haus"
        Me.LblEht1Tab0EhtNr1b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEht1Tab0Name1
        '
        Me.TxtEht1Tab0Name1.AcceptsReturn = True
        Me.TxtEht1Tab0Name1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Name1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Name1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Name1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Name1.Location = New System.Drawing.Point(144, 124)
        Me.TxtEht1Tab0Name1.MaxLength = 35
        Me.TxtEht1Tab0Name1.Name = "TxtEht1Tab0Name1"
        Me.TxtEht1Tab0Name1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Name1.Size = New System.Drawing.Size(318, 25)
        Me.TxtEht1Tab0Name1.TabIndex = 12
        '
        'TxtEht1Tab0Name2
        '
        Me.TxtEht1Tab0Name2.AcceptsReturn = True
        Me.TxtEht1Tab0Name2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Name2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Name2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Name2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Name2.Location = New System.Drawing.Point(145, 148)
        Me.TxtEht1Tab0Name2.MaxLength = 35
        Me.TxtEht1Tab0Name2.Name = "TxtEht1Tab0Name2"
        Me.TxtEht1Tab0Name2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Name2.Size = New System.Drawing.Size(319, 25)
        Me.TxtEht1Tab0Name2.TabIndex = 13
        '
        'TxtEht1Tab0Str
        '
        Me.TxtEht1Tab0Str.AcceptsReturn = True
        Me.TxtEht1Tab0Str.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Str.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Str.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Str.Location = New System.Drawing.Point(145, 169)
        Me.TxtEht1Tab0Str.MaxLength = 35
        Me.TxtEht1Tab0Str.Name = "TxtEht1Tab0Str"
        Me.TxtEht1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Str.Size = New System.Drawing.Size(317, 25)
        Me.TxtEht1Tab0Str.TabIndex = 14
        '
        'TxtEht1Tab0Land
        '
        Me.TxtEht1Tab0Land.AcceptsReturn = True
        Me.TxtEht1Tab0Land.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Land.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Land.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Land.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Land.Location = New System.Drawing.Point(148, 194)
        Me.TxtEht1Tab0Land.MaxLength = 3
        Me.TxtEht1Tab0Land.Name = "TxtEht1Tab0Land"
        Me.TxtEht1Tab0Land.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Land.Size = New System.Drawing.Size(59, 25)
        Me.TxtEht1Tab0Land.TabIndex = 15
        '
        'TxtEht1Tab0PLZ
        '
        Me.TxtEht1Tab0PLZ.AcceptsReturn = True
        Me.TxtEht1Tab0PLZ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0PLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0PLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0PLZ.Location = New System.Drawing.Point(255, 196)
        Me.TxtEht1Tab0PLZ.MaxLength = 5
        Me.TxtEht1Tab0PLZ.Name = "TxtEht1Tab0PLZ"
        Me.TxtEht1Tab0PLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0PLZ.Size = New System.Drawing.Size(67, 25)
        Me.TxtEht1Tab0PLZ.TabIndex = 16
        '
        'TxtEht1Tab0Ort
        '
        Me.TxtEht1Tab0Ort.AcceptsReturn = True
        Me.TxtEht1Tab0Ort.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Ort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Ort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Ort.Location = New System.Drawing.Point(382, 194)
        Me.TxtEht1Tab0Ort.MaxLength = 30
        Me.TxtEht1Tab0Ort.Name = "TxtEht1Tab0Ort"
        Me.TxtEht1Tab0Ort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Ort.Size = New System.Drawing.Size(261, 25)
        Me.TxtEht1Tab0Ort.TabIndex = 17
        '
        'TxtEht1Tab0Anrede1
        '
        Me.TxtEht1Tab0Anrede1.AcceptsReturn = True
        Me.TxtEht1Tab0Anrede1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Anrede1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Anrede1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Anrede1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Anrede1.Location = New System.Drawing.Point(145, 221)
        Me.TxtEht1Tab0Anrede1.MaxLength = 50
        Me.TxtEht1Tab0Anrede1.Name = "TxtEht1Tab0Anrede1"
        Me.TxtEht1Tab0Anrede1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Anrede1.Size = New System.Drawing.Size(402, 25)
        Me.TxtEht1Tab0Anrede1.TabIndex = 18
        '
        'TxtEht1Tab0Anrede2
        '
        Me.TxtEht1Tab0Anrede2.AcceptsReturn = True
        Me.TxtEht1Tab0Anrede2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Anrede2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Anrede2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Anrede2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Anrede2.Location = New System.Drawing.Point(145, 248)
        Me.TxtEht1Tab0Anrede2.MaxLength = 50
        Me.TxtEht1Tab0Anrede2.Name = "TxtEht1Tab0Anrede2"
        Me.TxtEht1Tab0Anrede2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Anrede2.Size = New System.Drawing.Size(407, 25)
        Me.TxtEht1Tab0Anrede2.TabIndex = 19
        '
        'TxtEht1Tab0Tele1
        '
        Me.TxtEht1Tab0Tele1.AcceptsReturn = True
        Me.TxtEht1Tab0Tele1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Tele1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Tele1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Tele1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Tele1.Location = New System.Drawing.Point(146, 273)
        Me.TxtEht1Tab0Tele1.MaxLength = 25
        Me.TxtEht1Tab0Tele1.Name = "TxtEht1Tab0Tele1"
        Me.TxtEht1Tab0Tele1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Tele1.Size = New System.Drawing.Size(191, 25)
        Me.TxtEht1Tab0Tele1.TabIndex = 20
        '
        'TxtEht1Tab0Tele2
        '
        Me.TxtEht1Tab0Tele2.AcceptsReturn = True
        Me.TxtEht1Tab0Tele2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Tele2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Tele2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Tele2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Tele2.Location = New System.Drawing.Point(341, 273)
        Me.TxtEht1Tab0Tele2.MaxLength = 25
        Me.TxtEht1Tab0Tele2.Name = "TxtEht1Tab0Tele2"
        Me.TxtEht1Tab0Tele2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Tele2.Size = New System.Drawing.Size(209, 25)
        Me.TxtEht1Tab0Tele2.TabIndex = 21
        '
        'TxtEht1Tab0Handy1
        '
        Me.TxtEht1Tab0Handy1.AcceptsReturn = True
        Me.TxtEht1Tab0Handy1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Handy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Handy1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Handy1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Handy1.Location = New System.Drawing.Point(146, 295)
        Me.TxtEht1Tab0Handy1.MaxLength = 25
        Me.TxtEht1Tab0Handy1.Name = "TxtEht1Tab0Handy1"
        Me.TxtEht1Tab0Handy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Handy1.Size = New System.Drawing.Size(189, 25)
        Me.TxtEht1Tab0Handy1.TabIndex = 22
        '
        'TxtEht1Tab0EMail1
        '
        Me.TxtEht1Tab0EMail1.AcceptsReturn = True
        Me.TxtEht1Tab0EMail1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0EMail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EMail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0EMail1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0EMail1.Location = New System.Drawing.Point(146, 317)
        Me.TxtEht1Tab0EMail1.MaxLength = 50
        Me.TxtEht1Tab0EMail1.Name = "TxtEht1Tab0EMail1"
        Me.TxtEht1Tab0EMail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0EMail1.Size = New System.Drawing.Size(409, 25)
        Me.TxtEht1Tab0EMail1.TabIndex = 24
        '
        'TxtEht1Tab0AlphaCode
        '
        Me.TxtEht1Tab0AlphaCode.AcceptsReturn = True
        Me.TxtEht1Tab0AlphaCode.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0AlphaCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0AlphaCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0AlphaCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0AlphaCode.Location = New System.Drawing.Point(148, 355)
        Me.TxtEht1Tab0AlphaCode.MaxLength = 10
        Me.TxtEht1Tab0AlphaCode.Name = "TxtEht1Tab0AlphaCode"
        Me.TxtEht1Tab0AlphaCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0AlphaCode.Size = New System.Drawing.Size(119, 25)
        Me.TxtEht1Tab0AlphaCode.TabIndex = 26
        '
        'TxtEht1Tab0Bem1
        '
        Me.TxtEht1Tab0Bem1.AcceptsReturn = True
        Me.TxtEht1Tab0Bem1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Bem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Bem1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Bem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Bem1.Location = New System.Drawing.Point(152, 423)
        Me.TxtEht1Tab0Bem1.MaxLength = 51
        Me.TxtEht1Tab0Bem1.Name = "TxtEht1Tab0Bem1"
        Me.TxtEht1Tab0Bem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Bem1.Size = New System.Drawing.Size(401, 25)
        Me.TxtEht1Tab0Bem1.TabIndex = 32
        '
        'TxtEht1Tab0Bem2
        '
        Me.TxtEht1Tab0Bem2.AcceptsReturn = True
        Me.TxtEht1Tab0Bem2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Bem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Bem2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Bem2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Bem2.Location = New System.Drawing.Point(150, 454)
        Me.TxtEht1Tab0Bem2.MaxLength = 51
        Me.TxtEht1Tab0Bem2.Name = "TxtEht1Tab0Bem2"
        Me.TxtEht1Tab0Bem2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Bem2.Size = New System.Drawing.Size(403, 25)
        Me.TxtEht1Tab0Bem2.TabIndex = 34
        '
        'TxtEht1Tab0Lage
        '
        Me.TxtEht1Tab0Lage.AcceptsReturn = True
        Me.TxtEht1Tab0Lage.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0Lage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0Lage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0Lage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0Lage.Location = New System.Drawing.Point(144, 102)
        Me.TxtEht1Tab0Lage.MaxLength = 15
        Me.TxtEht1Tab0Lage.Name = "TxtEht1Tab0Lage"
        Me.TxtEht1Tab0Lage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0Lage.Size = New System.Drawing.Size(93, 25)
        Me.TxtEht1Tab0Lage.TabIndex = 8
        '
        'CboEht1Tab0EhtArt
        '
        Me.CboEht1Tab0EhtArt.BackColor = System.Drawing.SystemColors.Window
        Me.CboEht1Tab0EhtArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboEht1Tab0EhtArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEht1Tab0EhtArt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboEht1Tab0EhtArt.Location = New System.Drawing.Point(341, 100)
        Me.CboEht1Tab0EhtArt.Name = "CboEht1Tab0EhtArt"
        Me.CboEht1Tab0EhtArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboEht1Tab0EhtArt.Size = New System.Drawing.Size(133, 25)
        Me.CboEht1Tab0EhtArt.TabIndex = 9
        '
        'TxtEht1Tab0EhtNr2
        '
        Me.TxtEht1Tab0EhtNr2.AcceptsReturn = True
        Me.TxtEht1Tab0EhtNr2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0EhtNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EhtNr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0EhtNr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0EhtNr2.Location = New System.Drawing.Point(149, 65)
        Me.TxtEht1Tab0EhtNr2.MaxLength = 0
        Me.TxtEht1Tab0EhtNr2.Name = "TxtEht1Tab0EhtNr2"
        Me.TxtEht1Tab0EhtNr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0EhtNr2.Size = New System.Drawing.Size(51, 25)
        Me.TxtEht1Tab0EhtNr2.TabIndex = 6
        Me.TxtEht1Tab0EhtNr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEht1Tab0EhtNr1
        '
        Me.TxtEht1Tab0EhtNr1.AcceptsReturn = True
        Me.TxtEht1Tab0EhtNr1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEht1Tab0EhtNr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEht1Tab0EhtNr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEht1Tab0EhtNr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEht1Tab0EhtNr1.Location = New System.Drawing.Point(147, 41)
        Me.TxtEht1Tab0EhtNr1.MaxLength = 0
        Me.TxtEht1Tab0EhtNr1.Name = "TxtEht1Tab0EhtNr1"
        Me.TxtEht1Tab0EhtNr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEht1Tab0EhtNr1.Size = New System.Drawing.Size(53, 25)
        Me.TxtEht1Tab0EhtNr1.TabIndex = 5
        Me.TxtEht1Tab0EhtNr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELSummeText)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELSummeBetr)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVSummeBetr)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVSummeText)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1Ueb1)
        Me.TabPage1.Controls.Add(Me.PanelEht1Tab1MGewerbeMwStJN)
        Me.TabPage1.Controls.Add(Me.PanelEht1Tab1EGewerbeVStJN)
        Me.TabPage1.Controls.Add(Me.PanelEht1Tab1MahnJN)
        Me.TabPage1.Controls.Add(Me.PanelEht1Tab1LastAbrJN)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkInh)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkInh)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkBIC)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkBIC)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkIBAN)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkIBAN)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1LastBkBez)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastBkBez)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastAbrJNHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1LastAbrJN)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1EVRueck4)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1EVRueck3)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1EVRueck2)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVRueck3)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVRueck2)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVRueck4)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVRueck1Hilfe)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1EVRueck1)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVRueck1)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1ELRueck4)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1ELRueck3)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1ELRueck2)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELRueck4)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELRueck3)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELRueck2)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MVNKHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MLNKHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MUmlAusfHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MStMieteHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MGewerbeMwStJNHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MVKGSMieteHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EGewerbeVStJNHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MahnGebHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELRueck1Hilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1ELNKHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1EVNKHilfe)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MahnJNHilfe)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete5Bis)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete5Von)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete4Bis)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete4Von)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete3Bis)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete3Von)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete2Bis)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete2Von)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete1Bis)
        Me.TabPage1.Controls.Add(Me.DTPEht1Tab1MMiete1Von)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MUmlAusf)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MLNK)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MSMiete5)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MSMiete4)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MSMiete3)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MSMiete2)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MSMiete1)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MGMiete5)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MGMiete4)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MGMiete3)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MGMiete2)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MGMiete1)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MKMiete5)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MKMiete4)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MKMiete3)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MKMiete2)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MKMiete1)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MVNK)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MVKGSMiete)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1ELRueck1)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1ELNK)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1EVNK)
        Me.TabPage1.Controls.Add(Me.TxtEht1Tab1MahnGeb)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MUmlAusf)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MLNK)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MMiete5Bis)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MMiete4Bis)
        Me.TabPage1.Controls.Add(Me.LblEht1Tab1MMiete3Bis)
    End Sub
#End Region

End Class
