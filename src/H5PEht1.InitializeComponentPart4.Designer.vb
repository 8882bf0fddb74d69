Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        TxtEht1Tab1MKMiete2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1MKMiete2.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1MKMiete2.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1MKMiete2.Location = New System.Drawing.Point(453, 400)
        TxtEht1Tab1MKMiete2.MaxLength = 0
        TxtEht1Tab1MKMiete2.Name = "TxtEht1Tab1MKMiete2"
        TxtEht1Tab1MKMiete2.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1MKMiete2.Size = New System.Drawing.Size(108, 27)
        TxtEht1Tab1MKMiete2.TabIndex = 77
        TxtEht1Tab1MKMiete2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1MKMiete1.AcceptsReturn = True
        TxtEht1Tab1MKMiete1.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab1MKMiete1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1MKMiete1.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1MKMiete1.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1MKMiete1.Location = New System.Drawing.Point(453, 376)
        TxtEht1Tab1MKMiete1.MaxLength = 0
        TxtEht1Tab1MKMiete1.Name = "TxtEht1Tab1MKMiete1"
        TxtEht1Tab1MKMiete1.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1MKMiete1.Size = New System.Drawing.Size(111, 27)
        TxtEht1Tab1MKMiete1.TabIndex = 72
        TxtEht1Tab1MKMiete1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1MVNK.AcceptsReturn = True
        TxtEht1Tab1MVNK.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab1MVNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1MVNK.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1MVNK.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1MVNK.Location = New System.Drawing.Point(205, 302)
        TxtEht1Tab1MVNK.MaxLength = 0
        TxtEht1Tab1MVNK.Name = "TxtEht1Tab1MVNK"
        TxtEht1Tab1MVNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1MVNK.Size = New System.Drawing.Size(109, 27)
        TxtEht1Tab1MVNK.TabIndex = 65
        TxtEht1Tab1MVNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1MVKGSMiete.AcceptsReturn = True
        TxtEht1Tab1MVKGSMiete.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab1MVKGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1MVKGSMiete.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1MVKGSMiete.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1MVKGSMiete.Location = New System.Drawing.Point(205, 330)
        TxtEht1Tab1MVKGSMiete.MaxLength = 0
        TxtEht1Tab1MVKGSMiete.Name = "TxtEht1Tab1MVKGSMiete"
        TxtEht1Tab1MVKGSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1MVKGSMiete.Size = New System.Drawing.Size(108, 27)
        TxtEht1Tab1MVKGSMiete.TabIndex = 69
        TxtEht1Tab1MVKGSMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1ELRueck1.AcceptsReturn = True
        TxtEht1Tab1ELRueck1.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab1ELRueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1ELRueck1.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1ELRueck1.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1ELRueck1.Location = New System.Drawing.Point(622, 149)
        TxtEht1Tab1ELRueck1.MaxLength = 0
        TxtEht1Tab1ELRueck1.Name = "TxtEht1Tab1ELRueck1"
        TxtEht1Tab1ELRueck1.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1ELRueck1.Size = New System.Drawing.Size(129, 27)
        TxtEht1Tab1ELRueck1.TabIndex = 57
        TxtEht1Tab1ELRueck1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1ELNK.AcceptsReturn = True
        TxtEht1Tab1ELNK.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab1ELNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1ELNK.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1ELNK.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1ELNK.Location = New System.Drawing.Point(620, 123)
        TxtEht1Tab1ELNK.MaxLength = 0
        TxtEht1Tab1ELNK.Name = "TxtEht1Tab1ELNK"
        TxtEht1Tab1ELNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1ELNK.Size = New System.Drawing.Size(127, 27)
        TxtEht1Tab1ELNK.TabIndex = 56
        TxtEht1Tab1ELNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1EVNK.AcceptsReturn = True
        TxtEht1Tab1EVNK.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab1EVNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1EVNK.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1EVNK.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab1EVNK.Location = New System.Drawing.Point(176, 121)
        TxtEht1Tab1EVNK.MaxLength = 0
        TxtEht1Tab1EVNK.Name = "TxtEht1Tab1EVNK"
        TxtEht1Tab1EVNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1EVNK.Size = New System.Drawing.Size(121, 27)
        TxtEht1Tab1EVNK.TabIndex = 51
        TxtEht1Tab1EVNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab1MahnGeb.AcceptsReturn = True
        TxtEht1Tab1MahnGeb.BackColor = System.Drawing.Color.White
        TxtEht1Tab1MahnGeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab1MahnGeb.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab1MahnGeb.ForeColor = System.Drawing.Color.Black
        TxtEht1Tab1MahnGeb.Location = New System.Drawing.Point(426, 63)
        TxtEht1Tab1MahnGeb.MaxLength = 0
        TxtEht1Tab1MahnGeb.Name = "TxtEht1Tab1MahnGeb"
        TxtEht1Tab1MahnGeb.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab1MahnGeb.Size = New System.Drawing.Size(50, 27)
        TxtEht1Tab1MahnGeb.TabIndex = 49
        TxtEht1Tab1MahnGeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LblEht1Tab1MUmlAusf.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MUmlAusf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MUmlAusf.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MUmlAusf.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MUmlAusf.Location = New System.Drawing.Point(22, 280)
        LblEht1Tab1MUmlAusf.Name = "LblEht1Tab1MUmlAusf"
        LblEht1Tab1MUmlAusf.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MUmlAusf.Size = New System.Drawing.Size(175, 17)
        LblEht1Tab1MUmlAusf.TabIndex = 236
        LblEht1Tab1MUmlAusf.Text = "Umlageausfallwagnis % "
        LblEht1Tab1MUmlAusf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1MLNK.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MLNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MLNK.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MLNK.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1MLNK.Location = New System.Drawing.Point(459, 307)
        LblEht1Tab1MLNK.Name = "LblEht1Tab1MLNK"
        LblEht1Tab1MLNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MLNK.Size = New System.Drawing.Size(159, 22)
        LblEht1Tab1MLNK.TabIndex = 191
        LblEht1Tab1MLNK.Text = "lfd. Nebenkosten "
        LblEht1Tab1MLNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1MMiete5Bis.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete5Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete5Bis.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete5Bis.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete5Bis.Location = New System.Drawing.Point(173, 475)
        LblEht1Tab1MMiete5Bis.Name = "LblEht1Tab1MMiete5Bis"
        LblEht1Tab1MMiete5Bis.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete5Bis.Size = New System.Drawing.Size(89, 21)
        LblEht1Tab1MMiete5Bis.TabIndex = 190
        LblEht1Tab1MMiete5Bis.Text = "bis (MM.JJJJ)"
        LblEht1Tab1MMiete5Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete4Bis.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete4Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete4Bis.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete4Bis.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete4Bis.Location = New System.Drawing.Point(173, 449)
        LblEht1Tab1MMiete4Bis.Name = "LblEht1Tab1MMiete4Bis"
        LblEht1Tab1MMiete4Bis.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete4Bis.Size = New System.Drawing.Size(89, 18)
        LblEht1Tab1MMiete4Bis.TabIndex = 189
        LblEht1Tab1MMiete4Bis.Text = "bis (MM.JJJJ)"
        LblEht1Tab1MMiete4Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete3Bis.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete3Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete3Bis.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete3Bis.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete3Bis.Location = New System.Drawing.Point(173, 427)
        LblEht1Tab1MMiete3Bis.Name = "LblEht1Tab1MMiete3Bis"
        LblEht1Tab1MMiete3Bis.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete3Bis.Size = New System.Drawing.Size(89, 18)
        LblEht1Tab1MMiete3Bis.TabIndex = 188
        LblEht1Tab1MMiete3Bis.Text = "bis (MM.JJJJ)"
        LblEht1Tab1MMiete3Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete2Bis.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete2Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete2Bis.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete2Bis.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete2Bis.Location = New System.Drawing.Point(173, 405)
        LblEht1Tab1MMiete2Bis.Name = "LblEht1Tab1MMiete2Bis"
        LblEht1Tab1MMiete2Bis.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete2Bis.Size = New System.Drawing.Size(93, 18)
        LblEht1Tab1MMiete2Bis.TabIndex = 187
        LblEht1Tab1MMiete2Bis.Text = "bis (MM.JJJJ)"
        LblEht1Tab1MMiete2Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete1Bis.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete1Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete1Bis.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete1Bis.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete1Bis.Location = New System.Drawing.Point(180, 383)
        LblEht1Tab1MMiete1Bis.Name = "LblEht1Tab1MMiete1Bis"
        LblEht1Tab1MMiete1Bis.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete1Bis.Size = New System.Drawing.Size(90, 18)
        LblEht1Tab1MMiete1Bis.TabIndex = 186
        LblEht1Tab1MMiete1Bis.Text = "bis (MM.JJJJ)"
        LblEht1Tab1MMiete1Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete5Von.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete5Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete5Von.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete5Von.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete5Von.Location = New System.Drawing.Point(8, 476)
        LblEht1Tab1MMiete5Von.Name = "LblEht1Tab1MMiete5Von"
        LblEht1Tab1MMiete5Von.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete5Von.Size = New System.Drawing.Size(37, 18)
        LblEht1Tab1MMiete5Von.TabIndex = 185
        LblEht1Tab1MMiete5Von.Text = "von (MM.JJJJ)"
        LblEht1Tab1MMiete5Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete4Von.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete4Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete4Von.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete4Von.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete4Von.Location = New System.Drawing.Point(8, 449)
        LblEht1Tab1MMiete4Von.Name = "LblEht1Tab1MMiete4Von"
        LblEht1Tab1MMiete4Von.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete4Von.Size = New System.Drawing.Size(37, 18)
        LblEht1Tab1MMiete4Von.TabIndex = 184
        LblEht1Tab1MMiete4Von.Text = "von (MM.JJJJ)"
        LblEht1Tab1MMiete4Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete3Von.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete3Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete3Von.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete3Von.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete3Von.Location = New System.Drawing.Point(8, 425)
        LblEht1Tab1MMiete3Von.Name = "LblEht1Tab1MMiete3Von"
        LblEht1Tab1MMiete3Von.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete3Von.Size = New System.Drawing.Size(37, 18)
        LblEht1Tab1MMiete3Von.TabIndex = 183
        LblEht1Tab1MMiete3Von.Text = "von (MM.JJJJ)"
        LblEht1Tab1MMiete3Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete2Von.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete2Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete2Von.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete2Von.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete2Von.Location = New System.Drawing.Point(8, 407)
        LblEht1Tab1MMiete2Von.Name = "LblEht1Tab1MMiete2Von"
        LblEht1Tab1MMiete2Von.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete2Von.Size = New System.Drawing.Size(39, 18)
        LblEht1Tab1MMiete2Von.TabIndex = 182
        LblEht1Tab1MMiete2Von.Text = "von (MM.JJJJ)"
        LblEht1Tab1MMiete2Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MMiete1Von.BackColor = System.Drawing.Color.Transparent
        LblEht1Tab1MMiete1Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MMiete1Von.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MMiete1Von.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MMiete1Von.Location = New System.Drawing.Point(10, 382)
        LblEht1Tab1MMiete1Von.Name = "LblEht1Tab1MMiete1Von"
        LblEht1Tab1MMiete1Von.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MMiete1Von.Size = New System.Drawing.Size(37, 17)
        LblEht1Tab1MMiete1Von.TabIndex = 181
        LblEht1Tab1MMiete1Von.Text = "von (MM.JJJJ)"
        LblEht1Tab1MMiete1Von.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MSMiete.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MSMiete.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MSMiete.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1MSMiete.Location = New System.Drawing.Point(687, 358)
        LblEht1Tab1MSMiete.Name = "LblEht1Tab1MSMiete"
        LblEht1Tab1MSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MSMiete.Size = New System.Drawing.Size(128, 19)
        LblEht1Tab1MSMiete.TabIndex = 180
        LblEht1Tab1MSMiete.Text = "Stellplatzmiete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        LblEht1Tab1MSMiete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MGMiete.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MGMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MGMiete.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MGMiete.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1MGMiete.Location = New System.Drawing.Point(562, 358)
        LblEht1Tab1MGMiete.Name = "LblEht1Tab1MGMiete"
        LblEht1Tab1MGMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MGMiete.Size = New System.Drawing.Size(119, 21)
        LblEht1Tab1MGMiete.TabIndex = 179
        LblEht1Tab1MGMiete.Text = "Garagenmiete"
        LblEht1Tab1MGMiete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MKMiete.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MKMiete.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MKMiete.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1MKMiete.Location = New System.Drawing.Point(448, 358)
        LblEht1Tab1MKMiete.Name = "LblEht1Tab1MKMiete"
        LblEht1Tab1MKMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MKMiete.Size = New System.Drawing.Size(113, 17)
        LblEht1Tab1MKMiete.TabIndex = 178
        LblEht1Tab1MKMiete.Text = "Kaltmiete"
        LblEht1Tab1MKMiete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MStMiete.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MStMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MStMiete.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MStMiete.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1MStMiete.Location = New System.Drawing.Point(-1, 355)
        LblEht1Tab1MStMiete.Name = "LblEht1Tab1MStMiete"
        LblEht1Tab1MStMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MStMiete.Size = New System.Drawing.Size(443, 24)
        LblEht1Tab1MStMiete.TabIndex = 177
        LblEht1Tab1MStMiete.Text = "Staffelmiete von-bis "
        LblEht1Tab1MStMiete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab1MVNK.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MVNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MVNK.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MVNK.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MVNK.Location = New System.Drawing.Point(28, 302)
        LblEht1Tab1MVNK.Name = "LblEht1Tab1MVNK"
        LblEht1Tab1MVNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MVNK.Size = New System.Drawing.Size(169, 20)
        LblEht1Tab1MVNK.TabIndex = 175
        LblEht1Tab1MVNK.Text = "Vortrag Nebenk. "
        LblEht1Tab1MVNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1MGewerbeMwStJN.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MGewerbeMwStJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MGewerbeMwStJN.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MGewerbeMwStJN.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1MGewerbeMwStJN.Location = New System.Drawing.Point(381, 278)
        LblEht1Tab1MGewerbeMwStJN.Name = "LblEht1Tab1MGewerbeMwStJN"
        LblEht1Tab1MGewerbeMwStJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MGewerbeMwStJN.Size = New System.Drawing.Size(237, 17)
        LblEht1Tab1MGewerbeMwStJN.TabIndex = 173
        LblEht1Tab1MGewerbeMwStJN.Text = "Gewerbemieter mit MwSt. ? "
        LblEht1Tab1MGewerbeMwStJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1MVKGSMiete.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MVKGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MVKGSMiete.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MVKGSMiete.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MVKGSMiete.Location = New System.Drawing.Point(22, 334)
        LblEht1Tab1MVKGSMiete.Name = "LblEht1Tab1MVKGSMiete"
        LblEht1Tab1MVKGSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MVKGSMiete.Size = New System.Drawing.Size(175, 21)
        LblEht1Tab1MVKGSMiete.TabIndex = 172
        LblEht1Tab1MVKGSMiete.Text = "Vortrag Miete/Gar. "
        LblEht1Tab1MVKGSMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1EGewerbeVStJN.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1EGewerbeVStJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1EGewerbeVStJN.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1EGewerbeVStJN.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1EGewerbeVStJN.Location = New System.Drawing.Point(22, 102)
        LblEht1Tab1EGewerbeVStJN.Name = "LblEht1Tab1EGewerbeVStJN"
        LblEht1Tab1EGewerbeVStJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1EGewerbeVStJN.Size = New System.Drawing.Size(258, 19)
        LblEht1Tab1EGewerbeVStJN.TabIndex = 170
        LblEht1Tab1EGewerbeVStJN.Text = "Gewerbeeigentümer mit Vorsteuer ? "
        LblEht1Tab1EGewerbeVStJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1ELRueck1.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1ELRueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1ELRueck1.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1ELRueck1.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1ELRueck1.Location = New System.Drawing.Point(512, 151)
        LblEht1Tab1ELRueck1.Name = "LblEht1Tab1ELRueck1"
        LblEht1Tab1ELRueck1.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1ELRueck1.Size = New System.Drawing.Size(107, 18)
        LblEht1Tab1ELRueck1.TabIndex = 169
        LblEht1Tab1ELRueck1.Text = "lfd. Rück1 "
        LblEht1Tab1ELRueck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1ELNK.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1ELNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1ELNK.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1ELNK.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1ELNK.Location = New System.Drawing.Point(511, 125)
        LblEht1Tab1ELNK.Name = "LblEht1Tab1ELNK"
        LblEht1Tab1ELNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1ELNK.Size = New System.Drawing.Size(107, 19)
        LblEht1Tab1ELNK.TabIndex = 167
        LblEht1Tab1ELNK.Text = "lfd. ELNK"
        LblEht1Tab1ELNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1EVNK.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1EVNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1EVNK.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1EVNK.ForeColor = System.Drawing.Color.Black
        LblEht1Tab1EVNK.Location = New System.Drawing.Point(22, 121)
        LblEht1Tab1EVNK.Name = "LblEht1Tab1EVNK"
        LblEht1Tab1EVNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1EVNK.Size = New System.Drawing.Size(145, 23)
        LblEht1Tab1EVNK.TabIndex = 165
        LblEht1Tab1EVNK.Text = "Vortrag EVNK "
        LblEht1Tab1EVNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1MahnGeb.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MahnGeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MahnGeb.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MahnGeb.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MahnGeb.Location = New System.Drawing.Point(317, 64)
        LblEht1Tab1MahnGeb.Name = "LblEht1Tab1MahnGeb"
        LblEht1Tab1MahnGeb.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MahnGeb.Size = New System.Drawing.Size(103, 20)
        LblEht1Tab1MahnGeb.TabIndex = 163
        LblEht1Tab1MahnGeb.Text = "Mahngebühr "
        LblEht1Tab1MahnGeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LblEht1Tab1MahnJN.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab1MahnJN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab1MahnJN.Cursor = System.Windows.Forms.Cursors.Default
        LblEht1Tab1MahnJN.ForeColor = System.Drawing.SystemColors.ControlText
        LblEht1Tab1MahnJN.Location = New System.Drawing.Point(518, 70)
        LblEht1Tab1MahnJN.Name = "LblEht1Tab1MahnJN"
        LblEht1Tab1MahnJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        LblEht1Tab1MahnJN.Size = New System.Drawing.Size(123, 20)
        LblEht1Tab1MahnJN.TabIndex = 161
        LblEht1Tab1MahnJN.Text = "Mahnungen ? "
        LblEht1Tab1MahnJN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        TabPage2.AutoScroll = True
        TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TabPage2.Controls.Add(LblEht1Tab2Ueb1)
        TabPage2.Controls.Add(LblEht1Tab2UebBezAnteileHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebBezAnteile)
        TabPage2.Controls.Add(LblEht1Tab2UebAbrSchlHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebAbrSchl)
        TabPage2.Controls.Add(LblEht1Tab2UebEhtAnteileHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15BezHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15VerbrauchHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebObjSuAnteileHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebEhtHilfe)
        TabPage2.Controls.Add(LblEht1Tab2UebObjSuHilfe)
        TabPage2.Controls.Add(TxtEht1Tab2GA5)
        TabPage2.Controls.Add(TxtEht1Tab2GA4)
        TabPage2.Controls.Add(TxtEht1Tab2GA3)
        TabPage2.Controls.Add(TxtEht1Tab2GA2)
        TabPage2.Controls.Add(TxtEht1Tab2GA1)
        TabPage2.Controls.Add(TxtEht1Tab2Z5End)
        TabPage2.Controls.Add(TxtEht1Tab2Z4End)
        TabPage2.Controls.Add(TxtEht1Tab2Z3End)
        TabPage2.Controls.Add(TxtEht1Tab2Z2End)
        TabPage2.Controls.Add(TxtEht1Tab2Z1End)
        TabPage2.Controls.Add(TxtEht1Tab2Z5Anf)
        TabPage2.Controls.Add(TxtEht1Tab2Z4Anf)
        TabPage2.Controls.Add(TxtEht1Tab2Z3Anf)
        TabPage2.Controls.Add(TxtEht1Tab2Z2Anf)
        TabPage2.Controls.Add(TxtEht1Tab2Z1Anf)
        TabPage2.Controls.Add(TxtEht1Tab2Z5Nr)
        TabPage2.Controls.Add(TxtEht1Tab2Z4Nr)
        TabPage2.Controls.Add(TxtEht1Tab2Z3Nr)
        TabPage2.Controls.Add(TxtEht1Tab2Z2Nr)
        TabPage2.Controls.Add(TxtEht1Tab2Z1Nr)
        TabPage2.Controls.Add(TxtEht1Tab2Proz2)
        TabPage2.Controls.Add(TxtEht1Tab2Proz1)
        TabPage2.Controls.Add(TxtEht1Tab2StpAnz)
        TabPage2.Controls.Add(TxtEht1Tab2GarAnz)
        TabPage2.Controls.Add(TxtEht1Tab2NFl)
        TabPage2.Controls.Add(TxtEht1Tab2QM)
        TabPage2.Controls.Add(TxtEht1Tab2EhtAnz)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuProz2)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuProz1)
        TabPage2.Controls.Add(LblEht1Tab2GA5)
        TabPage2.Controls.Add(LblEht1Tab2GA4)
        TabPage2.Controls.Add(LblEht1Tab2GA3)
        TabPage2.Controls.Add(LblEht1Tab2GA2)
        TabPage2.Controls.Add(LblEht1Tab2GA1)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuGA5)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuGA4)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuGA3)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuGA2)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuGA1)
        TabPage2.Controls.Add(LblEht1Tab2UebObjSuAnteile)
        TabPage2.Controls.Add(LblEht1Tab2UebEhtAnteile)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuStpAnz)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuGarAnz)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuNFl)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuQM)
        TabPage2.Controls.Add(LblEht1Tab2ObjSuEhtAnz)
        TabPage2.Controls.Add(LblEht1Tab2UebObjSu)
        TabPage2.Controls.Add(LblEht1Tab2UebEht)
        TabPage2.Controls.Add(LblEht1Tab2Z5Verbrauch)
        TabPage2.Controls.Add(LblEht1Tab2Z4Verbrauch)
        TabPage2.Controls.Add(LblEht1Tab2Z3Verbrauch)
        TabPage2.Controls.Add(LblEht1Tab2Z2Verbrauch)
        TabPage2.Controls.Add(LblEht1Tab2Z1Verbrauch)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15Verbrauch)
        TabPage2.Controls.Add(LblEht1Tab2Z5Bez)
        TabPage2.Controls.Add(LblEht1Tab2Z4Bez)
        TabPage2.Controls.Add(LblEht1Tab2Z3Bez)
        TabPage2.Controls.Add(LblEht1Tab2Z2Bez)
        TabPage2.Controls.Add(LblEht1Tab2Z1Bez)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15End)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15Anf)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15Nr)
        TabPage2.Controls.Add(LblEht1Tab2UebZ15Bez)
        TabPage2.Controls.Add(LblEht1Tab2Proz2)
        TabPage2.Controls.Add(LblEht1Tab2Proz1)
        TabPage2.Controls.Add(LblEht1Tab2StpAnz)
        TabPage2.Controls.Add(LblEht1Tab2GarAnz)
        TabPage2.Controls.Add(LblEht1Tab2NFl)
        TabPage2.Controls.Add(LblEht1Tab2QM)
        TabPage2.Controls.Add(LblEht1Tab2EhtAnz)
        TabPage2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPage2.Location = New System.Drawing.Point(4, 31)
        TabPage2.Name = "TabPage2"
        TabPage2.Size = New System.Drawing.Size(921, 489)
        TabPage2.TabIndex = 2
        TabPage2.Text = "Verteilerschlüssel / Zählerstände "
        TabPage2.UseVisualStyleBackColor = True
        LblEht1Tab2Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2Ueb1.Location = New System.Drawing.Point(10, 4)
        LblEht1Tab2Ueb1.Name = "LblEht1Tab2Ueb1"
        LblEht1Tab2Ueb1.Size = New System.Drawing.Size(838, 22)
        LblEht1Tab2Ueb1.TabIndex = 331
        LblEht1Tab2Ueb1.Text = "LblEht1Tab2Ueb1"
        LblEht1Tab2Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebBezAnteileHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebBezAnteileHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebBezAnteileHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebBezAnteileHilfe.Location = New System.Drawing.Point(521, 41)
        LblEht1Tab2UebBezAnteileHilfe.Name = "LblEht1Tab2UebBezAnteileHilfe"
        LblEht1Tab2UebBezAnteileHilfe.Size = New System.Drawing.Size(21, 15)
        LblEht1Tab2UebBezAnteileHilfe.TabIndex = 330
        LblEht1Tab2UebBezAnteileHilfe.Text = "?"
        LblEht1Tab2UebBezAnteile.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab2UebBezAnteile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebBezAnteile.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebBezAnteile.Location = New System.Drawing.Point(410, 40)
        LblEht1Tab2UebBezAnteile.Name = "LblEht1Tab2UebBezAnteile"
        LblEht1Tab2UebBezAnteile.Size = New System.Drawing.Size(105, 16)
        LblEht1Tab2UebBezAnteile.TabIndex = 329
        LblEht1Tab2UebBezAnteile.Text = "Miteigentumsanteile"
        LblEht1Tab2UebBezAnteile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebAbrSchlHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebAbrSchlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebAbrSchlHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebAbrSchlHilfe.Location = New System.Drawing.Point(140, 47)
        LblEht1Tab2UebAbrSchlHilfe.Name = "LblEht1Tab2UebAbrSchlHilfe"
        LblEht1Tab2UebAbrSchlHilfe.Size = New System.Drawing.Size(17, 17)
        LblEht1Tab2UebAbrSchlHilfe.TabIndex = 328
        LblEht1Tab2UebAbrSchlHilfe.Text = "?"
        LblEht1Tab2UebAbrSchl.BackColor = System.Drawing.Color.WhiteSmoke
        LblEht1Tab2UebAbrSchl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebAbrSchl.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebAbrSchl.Location = New System.Drawing.Point(7, 47)
        LblEht1Tab2UebAbrSchl.Name = "LblEht1Tab2UebAbrSchl"
        LblEht1Tab2UebAbrSchl.Size = New System.Drawing.Size(129, 17)
        LblEht1Tab2UebAbrSchl.TabIndex = 327
        LblEht1Tab2UebAbrSchl.Text = "Verteilerschlüssel"
        LblEht1Tab2UebAbrSchl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebEhtAnteileHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebEhtAnteileHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebEhtAnteileHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebEhtAnteileHilfe.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebEhtAnteileHilfe.Location = New System.Drawing.Point(634, 39)
        LblEht1Tab2UebEhtAnteileHilfe.Name = "LblEht1Tab2UebEhtAnteileHilfe"
        LblEht1Tab2UebEhtAnteileHilfe.Size = New System.Drawing.Size(24, 14)
        LblEht1Tab2UebEhtAnteileHilfe.TabIndex = 326
        LblEht1Tab2UebEhtAnteileHilfe.Text = "?"
        LblEht1Tab2UebEhtAnteileHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebZ15BezHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebZ15BezHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebZ15BezHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebZ15BezHilfe.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebZ15BezHilfe.Location = New System.Drawing.Point(152, 268)
        LblEht1Tab2UebZ15BezHilfe.Name = "LblEht1Tab2UebZ15BezHilfe"
        LblEht1Tab2UebZ15BezHilfe.Size = New System.Drawing.Size(27, 20)
        LblEht1Tab2UebZ15BezHilfe.TabIndex = 325
        LblEht1Tab2UebZ15BezHilfe.Text = "?"
        LblEht1Tab2UebZ15BezHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebZ15VerbrauchHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebZ15VerbrauchHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebZ15VerbrauchHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebZ15VerbrauchHilfe.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebZ15VerbrauchHilfe.Location = New System.Drawing.Point(680, 265)
        LblEht1Tab2UebZ15VerbrauchHilfe.Name = "LblEht1Tab2UebZ15VerbrauchHilfe"
        LblEht1Tab2UebZ15VerbrauchHilfe.Size = New System.Drawing.Size(23, 20)
        LblEht1Tab2UebZ15VerbrauchHilfe.TabIndex = 324
        LblEht1Tab2UebZ15VerbrauchHilfe.Text = "?"
        LblEht1Tab2UebZ15VerbrauchHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebObjSuAnteileHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebObjSuAnteileHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebObjSuAnteileHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebObjSuAnteileHilfe.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebObjSuAnteileHilfe.Location = New System.Drawing.Point(756, 40)
        LblEht1Tab2UebObjSuAnteileHilfe.Name = "LblEht1Tab2UebObjSuAnteileHilfe"
        LblEht1Tab2UebObjSuAnteileHilfe.Size = New System.Drawing.Size(39, 13)
        LblEht1Tab2UebObjSuAnteileHilfe.TabIndex = 320
        LblEht1Tab2UebObjSuAnteileHilfe.Text = "?"
        LblEht1Tab2UebObjSuAnteileHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebEhtHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebEhtHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebEhtHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebEhtHilfe.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebEhtHilfe.Location = New System.Drawing.Point(258, 47)
        LblEht1Tab2UebEhtHilfe.Name = "LblEht1Tab2UebEhtHilfe"
        LblEht1Tab2UebEhtHilfe.Size = New System.Drawing.Size(18, 18)
        LblEht1Tab2UebEhtHilfe.TabIndex = 314
        LblEht1Tab2UebEhtHilfe.Text = "?"
        LblEht1Tab2UebEhtHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblEht1Tab2UebObjSuHilfe.BackColor = System.Drawing.Color.White
        LblEht1Tab2UebObjSuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblEht1Tab2UebObjSuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblEht1Tab2UebObjSuHilfe.ForeColor = System.Drawing.Color.Black
        LblEht1Tab2UebObjSuHilfe.Location = New System.Drawing.Point(375, 47)
        LblEht1Tab2UebObjSuHilfe.Name = "LblEht1Tab2UebObjSuHilfe"
        LblEht1Tab2UebObjSuHilfe.Size = New System.Drawing.Size(18, 18)
        LblEht1Tab2UebObjSuHilfe.TabIndex = 313
        LblEht1Tab2UebObjSuHilfe.Text = "?"
        LblEht1Tab2UebObjSuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        TxtEht1Tab2GA5.AcceptsReturn = True
        TxtEht1Tab2GA5.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2GA5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2GA5.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2GA5.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2GA5.Location = New System.Drawing.Point(552, 159)
        TxtEht1Tab2GA5.MaxLength = 0
        TxtEht1Tab2GA5.Name = "TxtEht1Tab2GA5"
        TxtEht1Tab2GA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2GA5.Size = New System.Drawing.Size(81, 27)
        TxtEht1Tab2GA5.TabIndex = 100
        TxtEht1Tab2GA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2GA4.AcceptsReturn = True
        TxtEht1Tab2GA4.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2GA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2GA4.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2GA4.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2GA4.Location = New System.Drawing.Point(554, 132)
        TxtEht1Tab2GA4.MaxLength = 0
        TxtEht1Tab2GA4.Name = "TxtEht1Tab2GA4"
        TxtEht1Tab2GA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2GA4.Size = New System.Drawing.Size(81, 27)
        TxtEht1Tab2GA4.TabIndex = 99
        TxtEht1Tab2GA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2GA3.AcceptsReturn = True
        TxtEht1Tab2GA3.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2GA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2GA3.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2GA3.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2GA3.Location = New System.Drawing.Point(554, 109)
        TxtEht1Tab2GA3.MaxLength = 0
        TxtEht1Tab2GA3.Name = "TxtEht1Tab2GA3"
        TxtEht1Tab2GA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2GA3.Size = New System.Drawing.Size(81, 27)
        TxtEht1Tab2GA3.TabIndex = 98
        TxtEht1Tab2GA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2GA2.AcceptsReturn = True
        TxtEht1Tab2GA2.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2GA2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2GA2.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2GA2.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2GA2.Location = New System.Drawing.Point(554, 82)
        TxtEht1Tab2GA2.MaxLength = 0
        TxtEht1Tab2GA2.Name = "TxtEht1Tab2GA2"
        TxtEht1Tab2GA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2GA2.Size = New System.Drawing.Size(81, 27)
        TxtEht1Tab2GA2.TabIndex = 97
        TxtEht1Tab2GA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2GA1.AcceptsReturn = True
        TxtEht1Tab2GA1.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2GA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2GA1.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2GA1.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2GA1.Location = New System.Drawing.Point(552, 59)
        TxtEht1Tab2GA1.MaxLength = 0
        TxtEht1Tab2GA1.Name = "TxtEht1Tab2GA1"
        TxtEht1Tab2GA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2GA1.Size = New System.Drawing.Size(83, 27)
        TxtEht1Tab2GA1.TabIndex = 96
        TxtEht1Tab2GA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z5End.AcceptsReturn = True
        TxtEht1Tab2Z5End.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z5End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z5End.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2Z5End.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2Z5End.Location = New System.Drawing.Point(431, 398)
        TxtEht1Tab2Z5End.MaxLength = 0
        TxtEht1Tab2Z5End.Name = "TxtEht1Tab2Z5End"
        TxtEht1Tab2Z5End.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2Z5End.Size = New System.Drawing.Size(132, 27)
        TxtEht1Tab2Z5End.TabIndex = 115
        TxtEht1Tab2Z5End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z4End.AcceptsReturn = True
        TxtEht1Tab2Z4End.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z4End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z4End.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2Z4End.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2Z4End.Location = New System.Drawing.Point(431, 358)
        TxtEht1Tab2Z4End.MaxLength = 0
        TxtEht1Tab2Z4End.Name = "TxtEht1Tab2Z4End"
        TxtEht1Tab2Z4End.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2Z4End.Size = New System.Drawing.Size(130, 27)
        TxtEht1Tab2Z4End.TabIndex = 112
        TxtEht1Tab2Z4End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z3End.AcceptsReturn = True
        TxtEht1Tab2Z3End.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z3End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z3End.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2Z3End.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2Z3End.Location = New System.Drawing.Point(431, 334)
        TxtEht1Tab2Z3End.MaxLength = 0
        TxtEht1Tab2Z3End.Name = "TxtEht1Tab2Z3End"
        TxtEht1Tab2Z3End.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2Z3End.Size = New System.Drawing.Size(131, 27)
        TxtEht1Tab2Z3End.TabIndex = 109
        TxtEht1Tab2Z3End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z2End.AcceptsReturn = True
        TxtEht1Tab2Z2End.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z2End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z2End.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2Z2End.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2Z2End.Location = New System.Drawing.Point(432, 312)
        TxtEht1Tab2Z2End.MaxLength = 0
        TxtEht1Tab2Z2End.Name = "TxtEht1Tab2Z2End"
        TxtEht1Tab2Z2End.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2Z2End.Size = New System.Drawing.Size(135, 27)
        TxtEht1Tab2Z2End.TabIndex = 106
        TxtEht1Tab2Z2End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z1End.AcceptsReturn = True
        TxtEht1Tab2Z1End.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z1End.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z1End.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2Z1End.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2Z1End.Location = New System.Drawing.Point(431, 293)
        TxtEht1Tab2Z1End.MaxLength = 0
        TxtEht1Tab2Z1End.Name = "TxtEht1Tab2Z1End"
        TxtEht1Tab2Z1End.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2Z1End.Size = New System.Drawing.Size(135, 27)
        TxtEht1Tab2Z1End.TabIndex = 103
        TxtEht1Tab2Z1End.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z5Anf.AcceptsReturn = True
        TxtEht1Tab2Z5Anf.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z5Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z5Anf.Cursor = System.Windows.Forms.Cursors.IBeam
        TxtEht1Tab2Z5Anf.ForeColor = System.Drawing.SystemColors.WindowText
        TxtEht1Tab2Z5Anf.Location = New System.Drawing.Point(284, 400)
        TxtEht1Tab2Z5Anf.MaxLength = 0
        TxtEht1Tab2Z5Anf.Name = "TxtEht1Tab2Z5Anf"
        TxtEht1Tab2Z5Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        TxtEht1Tab2Z5Anf.Size = New System.Drawing.Size(131, 27)
        TxtEht1Tab2Z5Anf.TabIndex = 114
        TxtEht1Tab2Z5Anf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtEht1Tab2Z4Anf.AcceptsReturn = True
        TxtEht1Tab2Z4Anf.BackColor = System.Drawing.SystemColors.Window
        TxtEht1Tab2Z4Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        TxtEht1Tab2Z4Anf.Cursor = System.Windows.Forms.Cursors.IBeam
    End Sub
#End Region
End Class
