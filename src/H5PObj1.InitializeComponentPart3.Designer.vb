Partial Friend Class H5PObj1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'LblObj1Tab1BkAnfDat3
        '
        Me.LblObj1Tab1BkAnfDat3.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1BkAnfDat3.Location = New System.Drawing.Point(550, 225)
        Me.LblObj1Tab1BkAnfDat3.Name = "LblObj1Tab1BkAnfDat3"
        Me.LblObj1Tab1BkAnfDat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1BkAnfDat3.Size = New System.Drawing.Size(101, 18)
        Me.LblObj1Tab1BkAnfDat3.TabIndex = 191
        Me.LblObj1Tab1BkAnfDat3.Text = "TT.MM.JJJJ"
        Me.LblObj1Tab1BkAnfDat3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObj1Tab1BkAnfDat4
        '
        Me.LblObj1Tab1BkAnfDat4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1BkAnfDat4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1BkAnfDat4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1BkAnfDat4.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1BkAnfDat4.Location = New System.Drawing.Point(550, 275)
        Me.LblObj1Tab1BkAnfDat4.Name = "LblObj1Tab1BkAnfDat4"
        Me.LblObj1Tab1BkAnfDat4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1BkAnfDat4.Size = New System.Drawing.Size(101, 26)
        Me.LblObj1Tab1BkAnfDat4.TabIndex = 192
        Me.LblObj1Tab1BkAnfDat4.Text = "TT.MM.JJJJ"
        Me.LblObj1Tab1BkAnfDat4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObj1Tab1BkAnfDat5
        '
        Me.LblObj1Tab1BkAnfDat5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1BkAnfDat5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1BkAnfDat5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1BkAnfDat5.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1BkAnfDat5.Location = New System.Drawing.Point(550, 319)
        Me.LblObj1Tab1BkAnfDat5.Name = "LblObj1Tab1BkAnfDat5"
        Me.LblObj1Tab1BkAnfDat5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1BkAnfDat5.Size = New System.Drawing.Size(101, 26)
        Me.LblObj1Tab1BkAnfDat5.TabIndex = 193
        Me.LblObj1Tab1BkAnfDat5.Text = "TT.MM.JJJJ"
        Me.LblObj1Tab1BkAnfDat5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObj1Tab1BkAnfDat6
        '
        Me.LblObj1Tab1BkAnfDat6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1BkAnfDat6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1BkAnfDat6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1BkAnfDat6.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1BkAnfDat6.Location = New System.Drawing.Point(550, 386)
        Me.LblObj1Tab1BkAnfDat6.Name = "LblObj1Tab1BkAnfDat6"
        Me.LblObj1Tab1BkAnfDat6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1BkAnfDat6.Size = New System.Drawing.Size(109, 22)
        Me.LblObj1Tab1BkAnfDat6.TabIndex = 194
        Me.LblObj1Tab1BkAnfDat6.Text = "TT.MM.JJJJ"
        Me.LblObj1Tab1BkAnfDat6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtObj1Tab1BkBez1
        '
        Me.TxtObj1Tab1BkBez1.AcceptsReturn = True
        Me.TxtObj1Tab1BkBez1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkBez1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBez1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkBez1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkBez1.Location = New System.Drawing.Point(-1, 152)
        Me.TxtObj1Tab1BkBez1.MaxLength = 30
        Me.TxtObj1Tab1BkBez1.Name = "TxtObj1Tab1BkBez1"
        Me.TxtObj1Tab1BkBez1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkBez1.Size = New System.Drawing.Size(149, 26)
        Me.TxtObj1Tab1BkBez1.TabIndex = 53
        '
        'TxtObj1Tab1BkIBAN1
        '
        Me.TxtObj1Tab1BkIBAN1.AcceptsReturn = True
        Me.TxtObj1Tab1BkIBAN1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkIBAN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkIBAN1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkIBAN1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkIBAN1.Location = New System.Drawing.Point(166, 152)
        Me.TxtObj1Tab1BkIBAN1.MaxLength = 30
        Me.TxtObj1Tab1BkIBAN1.Name = "TxtObj1Tab1BkIBAN1"
        Me.TxtObj1Tab1BkIBAN1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkIBAN1.Size = New System.Drawing.Size(138, 26)
        Me.TxtObj1Tab1BkIBAN1.TabIndex = 54
        '
        'TxtObj1Tab1BkAnf1
        '
        Me.TxtObj1Tab1BkAnf1.AcceptsReturn = True
        Me.TxtObj1Tab1BkAnf1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkAnf1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkAnf1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkAnf1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkAnf1.Location = New System.Drawing.Point(669, 145)
        Me.TxtObj1Tab1BkAnf1.MaxLength = 0
        Me.TxtObj1Tab1BkAnf1.Name = "TxtObj1Tab1BkAnf1"
        Me.TxtObj1Tab1BkAnf1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkAnf1.Size = New System.Drawing.Size(65, 26)
        Me.TxtObj1Tab1BkAnf1.TabIndex = 57
        Me.TxtObj1Tab1BkAnf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1BkBez2
        '
        Me.TxtObj1Tab1BkBez2.AcceptsReturn = True
        Me.TxtObj1Tab1BkBez2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkBez2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBez2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkBez2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkBez2.Location = New System.Drawing.Point(7, 184)
        Me.TxtObj1Tab1BkBez2.MaxLength = 30
        Me.TxtObj1Tab1BkBez2.Name = "TxtObj1Tab1BkBez2"
        Me.TxtObj1Tab1BkBez2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkBez2.Size = New System.Drawing.Size(150, 26)
        Me.TxtObj1Tab1BkBez2.TabIndex = 60
        '
        'TxtObj1Tab1BkIBAN2
        '
        Me.TxtObj1Tab1BkIBAN2.AcceptsReturn = True
        Me.TxtObj1Tab1BkIBAN2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkIBAN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkIBAN2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkIBAN2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkIBAN2.Location = New System.Drawing.Point(163, 184)
        Me.TxtObj1Tab1BkIBAN2.MaxLength = 30
        Me.TxtObj1Tab1BkIBAN2.Name = "TxtObj1Tab1BkIBAN2"
        Me.TxtObj1Tab1BkIBAN2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkIBAN2.Size = New System.Drawing.Size(138, 26)
        Me.TxtObj1Tab1BkIBAN2.TabIndex = 61
        '
        'TxtObj1Tab1BkAnf2
        '
        Me.TxtObj1Tab1BkAnf2.AcceptsReturn = True
        Me.TxtObj1Tab1BkAnf2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkAnf2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkAnf2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkAnf2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkAnf2.Location = New System.Drawing.Point(657, 183)
        Me.TxtObj1Tab1BkAnf2.MaxLength = 0
        Me.TxtObj1Tab1BkAnf2.Name = "TxtObj1Tab1BkAnf2"
        Me.TxtObj1Tab1BkAnf2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkAnf2.Size = New System.Drawing.Size(65, 26)
        Me.TxtObj1Tab1BkAnf2.TabIndex = 64
        Me.TxtObj1Tab1BkAnf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1BkBez3
        '
        Me.TxtObj1Tab1BkBez3.AcceptsReturn = True
        Me.TxtObj1Tab1BkBez3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkBez3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBez3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkBez3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkBez3.Location = New System.Drawing.Point(8, 225)
        Me.TxtObj1Tab1BkBez3.MaxLength = 30
        Me.TxtObj1Tab1BkBez3.Name = "TxtObj1Tab1BkBez3"
        Me.TxtObj1Tab1BkBez3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkBez3.Size = New System.Drawing.Size(149, 26)
        Me.TxtObj1Tab1BkBez3.TabIndex = 67
        '
        'TxtObj1Tab1BkIBAN3
        '
        Me.TxtObj1Tab1BkIBAN3.AcceptsReturn = True
        Me.TxtObj1Tab1BkIBAN3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkIBAN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkIBAN3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkIBAN3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkIBAN3.Location = New System.Drawing.Point(163, 225)
        Me.TxtObj1Tab1BkIBAN3.MaxLength = 30
        Me.TxtObj1Tab1BkIBAN3.Name = "TxtObj1Tab1BkIBAN3"
        Me.TxtObj1Tab1BkIBAN3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkIBAN3.Size = New System.Drawing.Size(142, 26)
        Me.TxtObj1Tab1BkIBAN3.TabIndex = 68
        '
        'TxtObj1Tab1BkAnf3
        '
        Me.TxtObj1Tab1BkAnf3.AcceptsReturn = True
        Me.TxtObj1Tab1BkAnf3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkAnf3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkAnf3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkAnf3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkAnf3.Location = New System.Drawing.Point(657, 217)
        Me.TxtObj1Tab1BkAnf3.MaxLength = 0
        Me.TxtObj1Tab1BkAnf3.Name = "TxtObj1Tab1BkAnf3"
        Me.TxtObj1Tab1BkAnf3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkAnf3.Size = New System.Drawing.Size(65, 26)
        Me.TxtObj1Tab1BkAnf3.TabIndex = 71
        Me.TxtObj1Tab1BkAnf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1BkBez4
        '
        Me.TxtObj1Tab1BkBez4.AcceptsReturn = True
        Me.TxtObj1Tab1BkBez4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkBez4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBez4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkBez4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkBez4.Location = New System.Drawing.Point(7, 275)
        Me.TxtObj1Tab1BkBez4.MaxLength = 30
        Me.TxtObj1Tab1BkBez4.Name = "TxtObj1Tab1BkBez4"
        Me.TxtObj1Tab1BkBez4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkBez4.Size = New System.Drawing.Size(150, 26)
        Me.TxtObj1Tab1BkBez4.TabIndex = 74
        '
        'TxtObj1Tab1BkIBAN4
        '
        Me.TxtObj1Tab1BkIBAN4.AcceptsReturn = True
        Me.TxtObj1Tab1BkIBAN4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkIBAN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkIBAN4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkIBAN4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkIBAN4.Location = New System.Drawing.Point(166, 275)
        Me.TxtObj1Tab1BkIBAN4.MaxLength = 30
        Me.TxtObj1Tab1BkIBAN4.Name = "TxtObj1Tab1BkIBAN4"
        Me.TxtObj1Tab1BkIBAN4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkIBAN4.Size = New System.Drawing.Size(126, 26)
        Me.TxtObj1Tab1BkIBAN4.TabIndex = 75
        '
        'TxtObj1Tab1BkAnf4
        '
        Me.TxtObj1Tab1BkAnf4.AcceptsReturn = True
        Me.TxtObj1Tab1BkAnf4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkAnf4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkAnf4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkAnf4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkAnf4.Location = New System.Drawing.Point(657, 267)
        Me.TxtObj1Tab1BkAnf4.MaxLength = 0
        Me.TxtObj1Tab1BkAnf4.Name = "TxtObj1Tab1BkAnf4"
        Me.TxtObj1Tab1BkAnf4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkAnf4.Size = New System.Drawing.Size(65, 26)
        Me.TxtObj1Tab1BkAnf4.TabIndex = 78
        Me.TxtObj1Tab1BkAnf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1BkBez5
        '
        Me.TxtObj1Tab1BkBez5.AcceptsReturn = True
        Me.TxtObj1Tab1BkBez5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkBez5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBez5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkBez5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkBez5.Location = New System.Drawing.Point(16, 320)
        Me.TxtObj1Tab1BkBez5.MaxLength = 30
        Me.TxtObj1Tab1BkBez5.Name = "TxtObj1Tab1BkBez5"
        Me.TxtObj1Tab1BkBez5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkBez5.Size = New System.Drawing.Size(152, 26)
        Me.TxtObj1Tab1BkBez5.TabIndex = 81
        '
        'TxtObj1Tab1BkIBAN5
        '
        Me.TxtObj1Tab1BkIBAN5.AcceptsReturn = True
        Me.TxtObj1Tab1BkIBAN5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkIBAN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkIBAN5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkIBAN5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkIBAN5.Location = New System.Drawing.Point(173, 320)
        Me.TxtObj1Tab1BkIBAN5.MaxLength = 30
        Me.TxtObj1Tab1BkIBAN5.Name = "TxtObj1Tab1BkIBAN5"
        Me.TxtObj1Tab1BkIBAN5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkIBAN5.Size = New System.Drawing.Size(135, 26)
        Me.TxtObj1Tab1BkIBAN5.TabIndex = 82
        '
        'TxtObj1Tab1BkAnf5
        '
        Me.TxtObj1Tab1BkAnf5.AcceptsReturn = True
        Me.TxtObj1Tab1BkAnf5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkAnf5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkAnf5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkAnf5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkAnf5.Location = New System.Drawing.Point(665, 319)
        Me.TxtObj1Tab1BkAnf5.MaxLength = 0
        Me.TxtObj1Tab1BkAnf5.Name = "TxtObj1Tab1BkAnf5"
        Me.TxtObj1Tab1BkAnf5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkAnf5.Size = New System.Drawing.Size(65, 26)
        Me.TxtObj1Tab1BkAnf5.TabIndex = 87
        Me.TxtObj1Tab1BkAnf5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1BkBez6
        '
        Me.TxtObj1Tab1BkBez6.AcceptsReturn = True
        Me.TxtObj1Tab1BkBez6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkBez6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBez6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkBez6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkBez6.Location = New System.Drawing.Point(18, 386)
        Me.TxtObj1Tab1BkBez6.MaxLength = 30
        Me.TxtObj1Tab1BkBez6.Name = "TxtObj1Tab1BkBez6"
        Me.TxtObj1Tab1BkBez6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkBez6.Size = New System.Drawing.Size(149, 26)
        Me.TxtObj1Tab1BkBez6.TabIndex = 88
        '
        'TxtObj1Tab1BkIBAN6
        '
        Me.TxtObj1Tab1BkIBAN6.AcceptsReturn = True
        Me.TxtObj1Tab1BkIBAN6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkIBAN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkIBAN6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkIBAN6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkIBAN6.Location = New System.Drawing.Point(171, 386)
        Me.TxtObj1Tab1BkIBAN6.MaxLength = 30
        Me.TxtObj1Tab1BkIBAN6.Name = "TxtObj1Tab1BkIBAN6"
        Me.TxtObj1Tab1BkIBAN6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkIBAN6.Size = New System.Drawing.Size(127, 26)
        Me.TxtObj1Tab1BkIBAN6.TabIndex = 89
        '
        'TxtObj1Tab1BkAnf6
        '
        Me.TxtObj1Tab1BkAnf6.AcceptsReturn = True
        Me.TxtObj1Tab1BkAnf6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkAnf6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkAnf6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkAnf6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkAnf6.Location = New System.Drawing.Point(672, 382)
        Me.TxtObj1Tab1BkAnf6.MaxLength = 0
        Me.TxtObj1Tab1BkAnf6.Name = "TxtObj1Tab1BkAnf6"
        Me.TxtObj1Tab1BkAnf6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkAnf6.Size = New System.Drawing.Size(65, 26)
        Me.TxtObj1Tab1BkAnf6.TabIndex = 92
        Me.TxtObj1Tab1BkAnf6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab1BkKtoInh1
        '
        Me.TxtObj1Tab1BkKtoInh1.AcceptsReturn = True
        Me.TxtObj1Tab1BkKtoInh1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkKtoInh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkKtoInh1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkKtoInh1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkKtoInh1.Location = New System.Drawing.Point(430, 152)
        Me.TxtObj1Tab1BkKtoInh1.MaxLength = 27
        Me.TxtObj1Tab1BkKtoInh1.Name = "TxtObj1Tab1BkKtoInh1"
        Me.TxtObj1Tab1BkKtoInh1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkKtoInh1.Size = New System.Drawing.Size(102, 26)
        Me.TxtObj1Tab1BkKtoInh1.TabIndex = 56
        '
        'TxtObj1Tab1BkKtoInh6
        '
        Me.TxtObj1Tab1BkKtoInh6.AcceptsReturn = True
        Me.TxtObj1Tab1BkKtoInh6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkKtoInh6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkKtoInh6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkKtoInh6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkKtoInh6.Location = New System.Drawing.Point(438, 385)
        Me.TxtObj1Tab1BkKtoInh6.MaxLength = 27
        Me.TxtObj1Tab1BkKtoInh6.Name = "TxtObj1Tab1BkKtoInh6"
        Me.TxtObj1Tab1BkKtoInh6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkKtoInh6.Size = New System.Drawing.Size(104, 26)
        Me.TxtObj1Tab1BkKtoInh6.TabIndex = 91
        '
        'TxtObj1Tab1BkKtoInh5
        '
        Me.TxtObj1Tab1BkKtoInh5.AcceptsReturn = True
        Me.TxtObj1Tab1BkKtoInh5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkKtoInh5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkKtoInh5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkKtoInh5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkKtoInh5.Location = New System.Drawing.Point(438, 320)
        Me.TxtObj1Tab1BkKtoInh5.MaxLength = 27
        Me.TxtObj1Tab1BkKtoInh5.Name = "TxtObj1Tab1BkKtoInh5"
        Me.TxtObj1Tab1BkKtoInh5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkKtoInh5.Size = New System.Drawing.Size(104, 26)
        Me.TxtObj1Tab1BkKtoInh5.TabIndex = 86
        '
        'TxtObj1Tab1BkKtoInh4
        '
        Me.TxtObj1Tab1BkKtoInh4.AcceptsReturn = True
        Me.TxtObj1Tab1BkKtoInh4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkKtoInh4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkKtoInh4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkKtoInh4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkKtoInh4.Location = New System.Drawing.Point(430, 275)
        Me.TxtObj1Tab1BkKtoInh4.MaxLength = 27
        Me.TxtObj1Tab1BkKtoInh4.Name = "TxtObj1Tab1BkKtoInh4"
        Me.TxtObj1Tab1BkKtoInh4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkKtoInh4.Size = New System.Drawing.Size(102, 26)
        Me.TxtObj1Tab1BkKtoInh4.TabIndex = 77
        '
        'TxtObj1Tab1BkKtoInh3
        '
        Me.TxtObj1Tab1BkKtoInh3.AcceptsReturn = True
        Me.TxtObj1Tab1BkKtoInh3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkKtoInh3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkKtoInh3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkKtoInh3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkKtoInh3.Location = New System.Drawing.Point(430, 225)
        Me.TxtObj1Tab1BkKtoInh3.MaxLength = 27
        Me.TxtObj1Tab1BkKtoInh3.Name = "TxtObj1Tab1BkKtoInh3"
        Me.TxtObj1Tab1BkKtoInh3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkKtoInh3.Size = New System.Drawing.Size(110, 26)
        Me.TxtObj1Tab1BkKtoInh3.TabIndex = 70
        '
        'TxtObj1Tab1BkKtoInh2
        '
        Me.TxtObj1Tab1BkKtoInh2.AcceptsReturn = True
        Me.TxtObj1Tab1BkKtoInh2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab1BkKtoInh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkKtoInh2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab1BkKtoInh2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab1BkKtoInh2.Location = New System.Drawing.Point(430, 184)
        Me.TxtObj1Tab1BkKtoInh2.MaxLength = 27
        Me.TxtObj1Tab1BkKtoInh2.Name = "TxtObj1Tab1BkKtoInh2"
        Me.TxtObj1Tab1BkKtoInh2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab1BkKtoInh2.Size = New System.Drawing.Size(110, 26)
        Me.TxtObj1Tab1BkKtoInh2.TabIndex = 63
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb1)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2KBezZ15)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb3GA15ObjSuHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2KBezZ15Hilfe)
        Me.TabPage2.Controls.Add(Me.LblOBj1Tab2StpAnzHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2GarAnzHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2NFlHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2QMHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2EhtAnzHilfe)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2EhtAnz)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2QM)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2NFl)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2GarAnz)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2StpAnz)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ1)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ2)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ3)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ4)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ5)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ123)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ234)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2KBezZ345)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb3)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb3GA15Bez)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb3GA15Kurzbez)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb3GA15ObjSu)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2AbrSchl)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2Zaehler)
        Me.TabPage2.Controls.Add(Me.LblObj1Tab2Ueb2ObjSu)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2EhtAnz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2QM)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2NFl)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GarAnz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2StpAnz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA1)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA2)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA3)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA4)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA5)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ1)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ2)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ3)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ4)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ5)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ123)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ234)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2KBezZ345)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA1Name)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA1Kurz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA2Name)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA2Kurz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA3Name)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA3Kurz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA4Name)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA4Kurz)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA5Name)
        Me.TabPage2.Controls.Add(Me.TxtObj1Tab2GA5Kurz)
        Me.TabPage2.Location = New System.Drawing.Point(4, 31)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(903, 532)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Verteilerschlüssel  / Zählerbezeichnungen "
        '
        'LblObj1Tab2Ueb2
        '
        Me.LblObj1Tab2Ueb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2.Location = New System.Drawing.Point(22, 30)
        Me.LblObj1Tab2Ueb2.Name = "LblObj1Tab2Ueb2"
        Me.LblObj1Tab2Ueb2.Size = New System.Drawing.Size(880, 24)
        Me.LblObj1Tab2Ueb2.TabIndex = 213
        Me.LblObj1Tab2Ueb2.Text = "LblObj1Tab1Ueb2"
        Me.LblObj1Tab2Ueb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb1
        '
        Me.LblObj1Tab2Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb1.Location = New System.Drawing.Point(14, 4)
        Me.LblObj1Tab2Ueb1.Name = "LblObj1Tab2Ueb1"
        Me.LblObj1Tab2Ueb1.Size = New System.Drawing.Size(888, 22)
        Me.LblObj1Tab2Ueb1.TabIndex = 212
        Me.LblObj1Tab2Ueb1.Text = "LblObj1Tab2Ueb1"
        Me.LblObj1Tab2Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb2KBezZ15
        '
        Me.LblObj1Tab2Ueb2KBezZ15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb2KBezZ15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2KBezZ15.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2KBezZ15.Location = New System.Drawing.Point(524, 75)
        Me.LblObj1Tab2Ueb2KBezZ15.Name = "LblObj1Tab2Ueb2KBezZ15"
        Me.LblObj1Tab2Ueb2KBezZ15.Size = New System.Drawing.Size(200, 32)
        Me.LblObj1Tab2Ueb2KBezZ15.TabIndex = 211
        Me.LblObj1Tab2Ueb2KBezZ15.Text = "Bezeichnung erfassen, z.B. Wasser"
        Me.LblObj1Tab2Ueb2KBezZ15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb3GA15ObjSuHilfe
        '
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.Location = New System.Drawing.Point(748, 352)
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.Name = "LblObj1Tab2Ueb3GA15ObjSuHilfe"
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.Size = New System.Drawing.Size(21, 18)
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.TabIndex = 210
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.Text = "?"
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb2KBezZ15Hilfe
        '
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.Location = New System.Drawing.Point(730, 82)
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.Name = "LblObj1Tab2Ueb2KBezZ15Hilfe"
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.Size = New System.Drawing.Size(16, 18)
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.TabIndex = 209
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.Text = "?"
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblOBj1Tab2StpAnzHilfe
        '
        Me.LblOBj1Tab2StpAnzHilfe.BackColor = System.Drawing.Color.White
        Me.LblOBj1Tab2StpAnzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOBj1Tab2StpAnzHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOBj1Tab2StpAnzHilfe.Location = New System.Drawing.Point(283, 199)
        Me.LblOBj1Tab2StpAnzHilfe.Name = "LblOBj1Tab2StpAnzHilfe"
        Me.LblOBj1Tab2StpAnzHilfe.Size = New System.Drawing.Size(24, 19)
        Me.LblOBj1Tab2StpAnzHilfe.TabIndex = 208
        Me.LblOBj1Tab2StpAnzHilfe.Text = "?"
        Me.LblOBj1Tab2StpAnzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2GarAnzHilfe
        '
        Me.LblObj1Tab2GarAnzHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab2GarAnzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2GarAnzHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2GarAnzHilfe.Location = New System.Drawing.Point(281, 176)
        Me.LblObj1Tab2GarAnzHilfe.Name = "LblObj1Tab2GarAnzHilfe"
        Me.LblObj1Tab2GarAnzHilfe.Size = New System.Drawing.Size(24, 18)
        Me.LblObj1Tab2GarAnzHilfe.TabIndex = 207
        Me.LblObj1Tab2GarAnzHilfe.Text = "?"
        Me.LblObj1Tab2GarAnzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2NFlHilfe
        '
        Me.LblObj1Tab2NFlHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab2NFlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2NFlHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2NFlHilfe.Location = New System.Drawing.Point(281, 155)
        Me.LblObj1Tab2NFlHilfe.Name = "LblObj1Tab2NFlHilfe"
        Me.LblObj1Tab2NFlHilfe.Size = New System.Drawing.Size(20, 17)
        Me.LblObj1Tab2NFlHilfe.TabIndex = 206
        Me.LblObj1Tab2NFlHilfe.Text = "?"
        Me.LblObj1Tab2NFlHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2QMHilfe
        '
        Me.LblObj1Tab2QMHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab2QMHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2QMHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2QMHilfe.Location = New System.Drawing.Point(281, 135)
        Me.LblObj1Tab2QMHilfe.Name = "LblObj1Tab2QMHilfe"
        Me.LblObj1Tab2QMHilfe.Size = New System.Drawing.Size(26, 18)
        Me.LblObj1Tab2QMHilfe.TabIndex = 205
        Me.LblObj1Tab2QMHilfe.Text = "?"
        Me.LblObj1Tab2QMHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2EhtAnzHilfe
        '
        Me.LblObj1Tab2EhtAnzHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblObj1Tab2EhtAnzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2EhtAnzHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2EhtAnzHilfe.Location = New System.Drawing.Point(284, 108)
        Me.LblObj1Tab2EhtAnzHilfe.Name = "LblObj1Tab2EhtAnzHilfe"
        Me.LblObj1Tab2EhtAnzHilfe.Size = New System.Drawing.Size(22, 22)
        Me.LblObj1Tab2EhtAnzHilfe.TabIndex = 204
        Me.LblObj1Tab2EhtAnzHilfe.Text = "?"
        Me.LblObj1Tab2EhtAnzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2EhtAnz
        '
        Me.LblObj1Tab2EhtAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2EhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2EhtAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2EhtAnz.Location = New System.Drawing.Point(16, 110)
        Me.LblObj1Tab2EhtAnz.Name = "LblObj1Tab2EhtAnz"
        Me.LblObj1Tab2EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2EhtAnz.Size = New System.Drawing.Size(165, 20)
        Me.LblObj1Tab2EhtAnz.TabIndex = 108
        Me.LblObj1Tab2EhtAnz.Text = "Wohnungsanzahl "
        Me.LblObj1Tab2EhtAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2QM
        '
        Me.LblObj1Tab2QM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2QM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2QM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2QM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2QM.Location = New System.Drawing.Point(16, 132)
        Me.LblObj1Tab2QM.Name = "LblObj1Tab2QM"
        Me.LblObj1Tab2QM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2QM.Size = New System.Drawing.Size(165, 18)
        Me.LblObj1Tab2QM.TabIndex = 109
        Me.LblObj1Tab2QM.Text = "QM-Fläche "
        Me.LblObj1Tab2QM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2NFl
        '
        Me.LblObj1Tab2NFl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2NFl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2NFl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2NFl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2NFl.Location = New System.Drawing.Point(11, 155)
        Me.LblObj1Tab2NFl.Name = "LblObj1Tab2NFl"
        Me.LblObj1Tab2NFl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2NFl.Size = New System.Drawing.Size(170, 18)
        Me.LblObj1Tab2NFl.TabIndex = 114
        Me.LblObj1Tab2NFl.Text = "Nutzfläche "
        Me.LblObj1Tab2NFl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2GarAnz
        '
        Me.LblObj1Tab2GarAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2GarAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2GarAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2GarAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2GarAnz.Location = New System.Drawing.Point(14, 176)
        Me.LblObj1Tab2GarAnz.Name = "LblObj1Tab2GarAnz"
        Me.LblObj1Tab2GarAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2GarAnz.Size = New System.Drawing.Size(166, 22)
        Me.LblObj1Tab2GarAnz.TabIndex = 115
        Me.LblObj1Tab2GarAnz.Text = "Garagenanzahl "
        Me.LblObj1Tab2GarAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2StpAnz
        '
        Me.LblObj1Tab2StpAnz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2StpAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2StpAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2StpAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2StpAnz.Location = New System.Drawing.Point(16, 200)
        Me.LblObj1Tab2StpAnz.Name = "LblObj1Tab2StpAnz"
        Me.LblObj1Tab2StpAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2StpAnz.Size = New System.Drawing.Size(163, 18)
        Me.LblObj1Tab2StpAnz.TabIndex = 116
        Me.LblObj1Tab2StpAnz.Text = "Stellplätze Anzahl "
        Me.LblObj1Tab2StpAnz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ1
        '
        Me.LblObj1Tab2KBezZ1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ1.Location = New System.Drawing.Point(404, 111)
        Me.LblObj1Tab2KBezZ1.Name = "LblObj1Tab2KBezZ1"
        Me.LblObj1Tab2KBezZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ1.Size = New System.Drawing.Size(115, 18)
        Me.LblObj1Tab2KBezZ1.TabIndex = 141
        Me.LblObj1Tab2KBezZ1.Text = " Zähler 1 "
        Me.LblObj1Tab2KBezZ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ2
        '
        Me.LblObj1Tab2KBezZ2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ2.Location = New System.Drawing.Point(404, 135)
        Me.LblObj1Tab2KBezZ2.Name = "LblObj1Tab2KBezZ2"
        Me.LblObj1Tab2KBezZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ2.Size = New System.Drawing.Size(110, 18)
        Me.LblObj1Tab2KBezZ2.TabIndex = 142
        Me.LblObj1Tab2KBezZ2.Text = " Zähler 2 "
        Me.LblObj1Tab2KBezZ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ3
        '
        Me.LblObj1Tab2KBezZ3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ3.Location = New System.Drawing.Point(404, 161)
        Me.LblObj1Tab2KBezZ3.Name = "LblObj1Tab2KBezZ3"
        Me.LblObj1Tab2KBezZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ3.Size = New System.Drawing.Size(118, 17)
        Me.LblObj1Tab2KBezZ3.TabIndex = 143
        Me.LblObj1Tab2KBezZ3.Text = " Zähler 3 "
        Me.LblObj1Tab2KBezZ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ4
        '
        Me.LblObj1Tab2KBezZ4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ4.Location = New System.Drawing.Point(404, 179)
        Me.LblObj1Tab2KBezZ4.Name = "LblObj1Tab2KBezZ4"
        Me.LblObj1Tab2KBezZ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ4.Size = New System.Drawing.Size(113, 18)
        Me.LblObj1Tab2KBezZ4.TabIndex = 144
        Me.LblObj1Tab2KBezZ4.Text = " Zähler 4 "
        Me.LblObj1Tab2KBezZ4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ5
        '
        Me.LblObj1Tab2KBezZ5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ5.Location = New System.Drawing.Point(404, 203)
        Me.LblObj1Tab2KBezZ5.Name = "LblObj1Tab2KBezZ5"
        Me.LblObj1Tab2KBezZ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ5.Size = New System.Drawing.Size(118, 16)
        Me.LblObj1Tab2KBezZ5.TabIndex = 145
        Me.LblObj1Tab2KBezZ5.Text = " Zähler 5 "
        Me.LblObj1Tab2KBezZ5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ123
        '
        Me.LblObj1Tab2KBezZ123.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ123.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ123.Location = New System.Drawing.Point(302, 226)
        Me.LblObj1Tab2KBezZ123.Name = "LblObj1Tab2KBezZ123"
        Me.LblObj1Tab2KBezZ123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ123.Size = New System.Drawing.Size(216, 20)
        Me.LblObj1Tab2KBezZ123.TabIndex = 168
        Me.LblObj1Tab2KBezZ123.Text = " Zähler 1 + Zähler 2 + Zähler 3 "
        Me.LblObj1Tab2KBezZ123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ234
        '
        Me.LblObj1Tab2KBezZ234.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ234.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ234.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ234.Location = New System.Drawing.Point(302, 255)
        Me.LblObj1Tab2KBezZ234.Name = "LblObj1Tab2KBezZ234"
        Me.LblObj1Tab2KBezZ234.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ234.Size = New System.Drawing.Size(216, 18)
        Me.LblObj1Tab2KBezZ234.TabIndex = 169
        Me.LblObj1Tab2KBezZ234.Text = " Zähler 2 + Zähler 3 + Zähler 4 "
        Me.LblObj1Tab2KBezZ234.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2KBezZ345
        '
        Me.LblObj1Tab2KBezZ345.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2KBezZ345.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2KBezZ345.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2KBezZ345.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab2KBezZ345.Location = New System.Drawing.Point(300, 281)
        Me.LblObj1Tab2KBezZ345.Name = "LblObj1Tab2KBezZ345"
        Me.LblObj1Tab2KBezZ345.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2KBezZ345.Size = New System.Drawing.Size(216, 18)
        Me.LblObj1Tab2KBezZ345.TabIndex = 170
        Me.LblObj1Tab2KBezZ345.Text = " Zähler 3 + Zähler 4 + Zähler 5 "
        Me.LblObj1Tab2KBezZ345.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2Ueb3
        '
        Me.LblObj1Tab2Ueb3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb3.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb3.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb3.Location = New System.Drawing.Point(30, 317)
        Me.LblObj1Tab2Ueb3.Name = "LblObj1Tab2Ueb3"
        Me.LblObj1Tab2Ueb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb3.Size = New System.Drawing.Size(650, 20)
        Me.LblObj1Tab2Ueb3.TabIndex = 175
        Me.LblObj1Tab2Ueb3.Text = "LblObj1Tab2Ueb3"
        Me.LblObj1Tab2Ueb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb3GA15Bez
        '
        Me.LblObj1Tab2Ueb3GA15Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb3GA15Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb3GA15Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb3GA15Bez.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb3GA15Bez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb3GA15Bez.Location = New System.Drawing.Point(7, 344)
        Me.LblObj1Tab2Ueb3GA15Bez.Name = "LblObj1Tab2Ueb3GA15Bez"
        Me.LblObj1Tab2Ueb3GA15Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb3GA15Bez.Size = New System.Drawing.Size(220, 22)
        Me.LblObj1Tab2Ueb3GA15Bez.TabIndex = 182
        Me.LblObj1Tab2Ueb3GA15Bez.Text = "LblObj1Tab2Ueb3GA15Bez"
        Me.LblObj1Tab2Ueb3GA15Bez.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb3GA15Kurzbez
        '
        Me.LblObj1Tab2Ueb3GA15Kurzbez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb3GA15Kurzbez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb3GA15Kurzbez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb3GA15Kurzbez.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb3GA15Kurzbez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb3GA15Kurzbez.Location = New System.Drawing.Point(233, 348)
        Me.LblObj1Tab2Ueb3GA15Kurzbez.Name = "LblObj1Tab2Ueb3GA15Kurzbez"
        Me.LblObj1Tab2Ueb3GA15Kurzbez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb3GA15Kurzbez.Size = New System.Drawing.Size(246, 22)
        Me.LblObj1Tab2Ueb3GA15Kurzbez.TabIndex = 183
        Me.LblObj1Tab2Ueb3GA15Kurzbez.Text = "LblObj1Tab2Ueb3GA15Kurzbez"
        Me.LblObj1Tab2Ueb3GA15Kurzbez.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb3GA15ObjSu
        '
        Me.LblObj1Tab2Ueb3GA15ObjSu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb3GA15ObjSu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb3GA15ObjSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb3GA15ObjSu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb3GA15ObjSu.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb3GA15ObjSu.Location = New System.Drawing.Point(505, 348)
        Me.LblObj1Tab2Ueb3GA15ObjSu.Name = "LblObj1Tab2Ueb3GA15ObjSu"
        Me.LblObj1Tab2Ueb3GA15ObjSu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb3GA15ObjSu.Size = New System.Drawing.Size(232, 22)
        Me.LblObj1Tab2Ueb3GA15ObjSu.TabIndex = 184
        Me.LblObj1Tab2Ueb3GA15ObjSu.Text = "LblObj1Tab2Ueb3GA15ObjSu"
        Me.LblObj1Tab2Ueb3GA15ObjSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb2AbrSchl
        '
        Me.LblObj1Tab2Ueb2AbrSchl.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb2AbrSchl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2AbrSchl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb2AbrSchl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2AbrSchl.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb2AbrSchl.Location = New System.Drawing.Point(16, 81)
        Me.LblObj1Tab2Ueb2AbrSchl.Name = "LblObj1Tab2Ueb2AbrSchl"
        Me.LblObj1Tab2Ueb2AbrSchl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb2AbrSchl.Size = New System.Drawing.Size(166, 18)
        Me.LblObj1Tab2Ueb2AbrSchl.TabIndex = 195
        Me.LblObj1Tab2Ueb2AbrSchl.Text = "Verteilerschlüssel "
        Me.LblObj1Tab2Ueb2AbrSchl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab2Ueb2Zaehler
        '
        Me.LblObj1Tab2Ueb2Zaehler.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb2Zaehler.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2Zaehler.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb2Zaehler.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2Zaehler.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb2Zaehler.Location = New System.Drawing.Point(396, 75)
        Me.LblObj1Tab2Ueb2Zaehler.Name = "LblObj1Tab2Ueb2Zaehler"
        Me.LblObj1Tab2Ueb2Zaehler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb2Zaehler.Size = New System.Drawing.Size(122, 32)
        Me.LblObj1Tab2Ueb2Zaehler.TabIndex = 196
        Me.LblObj1Tab2Ueb2Zaehler.Text = "Zähler"
        Me.LblObj1Tab2Ueb2Zaehler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab2Ueb2ObjSu
        '
        Me.LblObj1Tab2Ueb2ObjSu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab2Ueb2ObjSu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab2Ueb2ObjSu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab2Ueb2ObjSu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab2Ueb2ObjSu.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab2Ueb2ObjSu.Location = New System.Drawing.Point(184, 84)
        Me.LblObj1Tab2Ueb2ObjSu.Name = "LblObj1Tab2Ueb2ObjSu"
        Me.LblObj1Tab2Ueb2ObjSu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab2Ueb2ObjSu.Size = New System.Drawing.Size(109, 16)
        Me.LblObj1Tab2Ueb2ObjSu.TabIndex = 199
        Me.LblObj1Tab2Ueb2ObjSu.Text = "Haus-Summe"
        Me.LblObj1Tab2Ueb2ObjSu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab2EhtAnz
        '
        Me.TxtObj1Tab2EhtAnz.AcceptsReturn = True
        Me.TxtObj1Tab2EhtAnz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab2EhtAnz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab2EhtAnz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab2EhtAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab2EhtAnz.Location = New System.Drawing.Point(183, 108)
        Me.TxtObj1Tab2EhtAnz.MaxLength = 0
        Me.TxtObj1Tab2EhtAnz.Name = "TxtObj1Tab2EhtAnz"
        Me.TxtObj1Tab2EhtAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab2EhtAnz.Size = New System.Drawing.Size(95, 26)
        Me.TxtObj1Tab2EhtAnz.TabIndex = 110
    End Sub

End Class
