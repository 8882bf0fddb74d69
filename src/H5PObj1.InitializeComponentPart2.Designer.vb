Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'TxtObj1Tab0RueckAnf1
        '
        Me.TxtObj1Tab0RueckAnf1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckAnf1.Size = New System.Drawing.Size(108, 26)
        Me.TxtObj1Tab0RueckAnf1.TabIndex = 28
        Me.TxtObj1Tab0RueckAnf1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab0RueckBez1
        '
        Me.TxtObj1Tab0RueckBez1.AcceptsReturn = True
        Me.TxtObj1Tab0RueckBez1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckBez1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckBez1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckBez1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckBez1.Location = New System.Drawing.Point(8, 404)
        Me.TxtObj1Tab0RueckBez1.MaxLength = 15
        Me.TxtObj1Tab0RueckBez1.Name = "TxtObj1Tab0RueckBez1"
        Me.TxtObj1Tab0RueckBez1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckBez1.Size = New System.Drawing.Size(227, 26)
        Me.TxtObj1Tab0RueckBez1.TabIndex = 27
        '
        'LblObj1Tab0R1234Hilfe
        '
        Me.LblObj1Tab0R1234Hilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0R1234Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0R1234Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0R1234Hilfe.Location = New System.Drawing.Point(435, 379)
        Me.LblObj1Tab0R1234Hilfe.Name = "LblObj1Tab0R1234Hilfe"
        Me.LblObj1Tab0R1234Hilfe.Size = New System.Drawing.Size(35, 17)
        Me.LblObj1Tab0R1234Hilfe.TabIndex = 42
        Me.LblObj1Tab0R1234Hilfe.Text = "?"
        Me.LblObj1Tab0R1234Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0Ueb3R1234Anf
        '
        Me.LblObj1Tab0Ueb3R1234Anf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Ueb3R1234Anf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Ueb3R1234Anf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Ueb3R1234Anf.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0Ueb3R1234Anf.Location = New System.Drawing.Point(319, 376)
        Me.LblObj1Tab0Ueb3R1234Anf.Name = "LblObj1Tab0Ueb3R1234Anf"
        Me.LblObj1Tab0Ueb3R1234Anf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Ueb3R1234Anf.Size = New System.Drawing.Size(113, 20)
        Me.LblObj1Tab0Ueb3R1234Anf.TabIndex = 41
        Me.LblObj1Tab0Ueb3R1234Anf.Text = "Endstand"
        Me.LblObj1Tab0Ueb3R1234Anf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0Ueb3R1234Bez
        '
        Me.LblObj1Tab0Ueb3R1234Bez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Ueb3R1234Bez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Ueb3R1234Bez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Ueb3R1234Bez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0Ueb3R1234Bez.Location = New System.Drawing.Point(9, 379)
        Me.LblObj1Tab0Ueb3R1234Bez.Name = "LblObj1Tab0Ueb3R1234Bez"
        Me.LblObj1Tab0Ueb3R1234Bez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Ueb3R1234Bez.Size = New System.Drawing.Size(226, 23)
        Me.LblObj1Tab0Ueb3R1234Bez.TabIndex = 40
        Me.LblObj1Tab0Ueb3R1234Bez.Text = "Bezeichnung der Rücklagen"
        Me.LblObj1Tab0Ueb3R1234Bez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblObj1Tab0ObjNr2
        '
        Me.LblObj1Tab0ObjNr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0ObjNr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0ObjNr2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblObj1Tab0ObjNr2.Location = New System.Drawing.Point(217, 55)
        Me.LblObj1Tab0ObjNr2.Name = "LblObj1Tab0ObjNr2"
        Me.LblObj1Tab0ObjNr2.Size = New System.Drawing.Size(101, 19)
        Me.LblObj1Tab0ObjNr2.TabIndex = 190
        Me.LblObj1Tab0ObjNr2.Text = "Nr. 1 - 999"
        Me.LblObj1Tab0ObjNr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblObj1Tab0EigenHandy12
        '
        Me.LblObj1Tab0EigenHandy12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenHandy12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenHandy12.Location = New System.Drawing.Point(9, 275)
        Me.LblObj1Tab0EigenHandy12.Name = "LblObj1Tab0EigenHandy12"
        Me.LblObj1Tab0EigenHandy12.Size = New System.Drawing.Size(172, 22)
        Me.LblObj1Tab0EigenHandy12.TabIndex = 189
        Me.LblObj1Tab0EigenHandy12.Text = "Hauseigentümer Handy "
        Me.LblObj1Tab0EigenHandy12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0EigenHandy1
        '
        Me.TxtObj1Tab0EigenHandy1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenHandy1.Location = New System.Drawing.Point(184, 275)
        Me.TxtObj1Tab0EigenHandy1.MaxLength = 25
        Me.TxtObj1Tab0EigenHandy1.Name = "TxtObj1Tab0EigenHandy1"
        Me.TxtObj1Tab0EigenHandy1.Size = New System.Drawing.Size(173, 26)
        Me.TxtObj1Tab0EigenHandy1.TabIndex = 22
        '
        'TxtObj1Tab0EigenHandy2
        '
        Me.TxtObj1Tab0EigenHandy2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenHandy2.Location = New System.Drawing.Point(362, 275)
        Me.TxtObj1Tab0EigenHandy2.MaxLength = 25
        Me.TxtObj1Tab0EigenHandy2.Name = "TxtObj1Tab0EigenHandy2"
        Me.TxtObj1Tab0EigenHandy2.Size = New System.Drawing.Size(262, 26)
        Me.TxtObj1Tab0EigenHandy2.TabIndex = 23
        '
        'TxtObj1Tab0EigenTele2
        '
        Me.TxtObj1Tab0EigenTele2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenTele2.Location = New System.Drawing.Point(362, 245)
        Me.TxtObj1Tab0EigenTele2.MaxLength = 25
        Me.TxtObj1Tab0EigenTele2.Name = "TxtObj1Tab0EigenTele2"
        Me.TxtObj1Tab0EigenTele2.Size = New System.Drawing.Size(262, 26)
        Me.TxtObj1Tab0EigenTele2.TabIndex = 21
        '
        'TxtObj1Tab0EigenTele1
        '
        Me.TxtObj1Tab0EigenTele1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenTele1.Location = New System.Drawing.Point(184, 245)
        Me.TxtObj1Tab0EigenTele1.MaxLength = 25
        Me.TxtObj1Tab0EigenTele1.Name = "TxtObj1Tab0EigenTele1"
        Me.TxtObj1Tab0EigenTele1.Size = New System.Drawing.Size(173, 26)
        Me.TxtObj1Tab0EigenTele1.TabIndex = 20
        '
        'LblObj1Tab0EigenTele12
        '
        Me.LblObj1Tab0EigenTele12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenTele12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenTele12.Location = New System.Drawing.Point(6, 245)
        Me.LblObj1Tab0EigenTele12.Name = "LblObj1Tab0EigenTele12"
        Me.LblObj1Tab0EigenTele12.Size = New System.Drawing.Size(170, 21)
        Me.LblObj1Tab0EigenTele12.TabIndex = 184
        Me.LblObj1Tab0EigenTele12.Text = "Hauseigentümer Telefon "
        Me.LblObj1Tab0EigenTele12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EMHilfe
        '
        Me.LblObj1Tab0EMHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0EMHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EMHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0EMHilfe.Location = New System.Drawing.Point(691, 50)
        Me.LblObj1Tab0EMHilfe.Name = "LblObj1Tab0EMHilfe"
        Me.LblObj1Tab0EMHilfe.Size = New System.Drawing.Size(25, 27)
        Me.LblObj1Tab0EMHilfe.TabIndex = 2
        Me.LblObj1Tab0EMHilfe.Text = "?"
        Me.LblObj1Tab0EMHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelObj1Tab0EM
        '
        Me.PanelObj1Tab0EM.BackColor = System.Drawing.Color.White
        Me.PanelObj1Tab0EM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelObj1Tab0EM.Controls.Add(Me.RadioObj1Tab0M)
        Me.PanelObj1Tab0EM.Controls.Add(Me.RadioObj1Tab0E)
        Me.PanelObj1Tab0EM.Location = New System.Drawing.Point(362, 50)
        Me.PanelObj1Tab0EM.Name = "PanelObj1Tab0EM"
        Me.PanelObj1Tab0EM.Size = New System.Drawing.Size(323, 32)
        Me.PanelObj1Tab0EM.TabIndex = 5
        '
        'RadioObj1Tab0M
        '
        Me.RadioObj1Tab0M.AutoSize = True
        Me.RadioObj1Tab0M.Location = New System.Drawing.Point(198, 3)
        Me.RadioObj1Tab0M.Name = "RadioObj1Tab0M"
        Me.RadioObj1Tab0M.Size = New System.Drawing.Size(103, 23)
        Me.RadioObj1Tab0M.TabIndex = 1
        Me.RadioObj1Tab0M.TabStop = True
        Me.RadioObj1Tab0M.Text = "Mietshaus"
        Me.RadioObj1Tab0M.UseVisualStyleBackColor = True
        '
        'RadioObj1Tab0E
        '
        Me.RadioObj1Tab0E.AutoSize = True
        Me.RadioObj1Tab0E.Location = New System.Drawing.Point(3, 5)
        Me.RadioObj1Tab0E.Name = "RadioObj1Tab0E"
        Me.RadioObj1Tab0E.Size = New System.Drawing.Size(189, 23)
        Me.RadioObj1Tab0E.TabIndex = 0
        Me.RadioObj1Tab0E.TabStop = True
        Me.RadioObj1Tab0E.Text = "Eigentumswohnungen"
        Me.RadioObj1Tab0E.UseVisualStyleBackColor = True
        '
        'LblObj1Tab0UStIdNrHilfe
        '
        Me.LblObj1Tab0UStIdNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0UStIdNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0UStIdNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0UStIdNrHilfe.Location = New System.Drawing.Point(596, 309)
        Me.LblObj1Tab0UStIdNrHilfe.Name = "LblObj1Tab0UStIdNrHilfe"
        Me.LblObj1Tab0UStIdNrHilfe.Size = New System.Drawing.Size(35, 18)
        Me.LblObj1Tab0UStIdNrHilfe.TabIndex = 37
        Me.LblObj1Tab0UStIdNrHilfe.Text = "?"
        Me.LblObj1Tab0UStIdNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0EigenHilfe
        '
        Me.LblObj1Tab0EigenHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblObj1Tab0EigenHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0EigenHilfe.Location = New System.Drawing.Point(533, 140)
        Me.LblObj1Tab0EigenHilfe.Name = "LblObj1Tab0EigenHilfe"
        Me.LblObj1Tab0EigenHilfe.Size = New System.Drawing.Size(16, 23)
        Me.LblObj1Tab0EigenHilfe.TabIndex = 179
        Me.LblObj1Tab0EigenHilfe.Text = "?"
        Me.LblObj1Tab0EigenHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0Ort
        '
        Me.LblObj1Tab0Ort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Ort.Location = New System.Drawing.Point(217, 111)
        Me.LblObj1Tab0Ort.Name = "LblObj1Tab0Ort"
        Me.LblObj1Tab0Ort.Size = New System.Drawing.Size(42, 24)
        Me.LblObj1Tab0Ort.TabIndex = 178
        Me.LblObj1Tab0Ort.Text = "Ort"
        Me.LblObj1Tab0Ort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EigenOrt
        '
        Me.LblObj1Tab0EigenOrt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenOrt.Location = New System.Drawing.Point(362, 220)
        Me.LblObj1Tab0EigenOrt.Name = "LblObj1Tab0EigenOrt"
        Me.LblObj1Tab0EigenOrt.Size = New System.Drawing.Size(34, 22)
        Me.LblObj1Tab0EigenOrt.TabIndex = 177
        Me.LblObj1Tab0EigenOrt.Text = "Ort"
        Me.LblObj1Tab0EigenOrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EigenPLZ
        '
        Me.LblObj1Tab0EigenPLZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenPLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenPLZ.Location = New System.Drawing.Point(250, 222)
        Me.LblObj1Tab0EigenPLZ.Name = "LblObj1Tab0EigenPLZ"
        Me.LblObj1Tab0EigenPLZ.Size = New System.Drawing.Size(44, 17)
        Me.LblObj1Tab0EigenPLZ.TabIndex = 176
        Me.LblObj1Tab0EigenPLZ.Text = "PLZ"
        Me.LblObj1Tab0EigenPLZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0ObjNrHilfe
        '
        Me.LblObj1Tab0ObjNrHilfe.BackColor = System.Drawing.SystemColors.Window
        Me.LblObj1Tab0ObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0ObjNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0ObjNrHilfe.Location = New System.Drawing.Point(323, 55)
        Me.LblObj1Tab0ObjNrHilfe.Name = "LblObj1Tab0ObjNrHilfe"
        Me.LblObj1Tab0ObjNrHilfe.Size = New System.Drawing.Size(25, 19)
        Me.LblObj1Tab0ObjNrHilfe.TabIndex = 3
        Me.LblObj1Tab0ObjNrHilfe.Text = "?"
        Me.LblObj1Tab0ObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObj1Tab0lNKAbr
        '
        Me.DTPObj1Tab0lNKAbr.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObj1Tab0lNKAbr.Location = New System.Drawing.Point(187, 305)
        Me.DTPObj1Tab0lNKAbr.Name = "DTPObj1Tab0lNKAbr"
        Me.DTPObj1Tab0lNKAbr.ShowCheckBox = True
        Me.DTPObj1Tab0lNKAbr.Size = New System.Drawing.Size(105, 26)
        Me.DTPObj1Tab0lNKAbr.TabIndex = 24
        '
        'LblObj1Tab0ObjNr
        '
        Me.LblObj1Tab0ObjNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0ObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0ObjNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0ObjNr.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0ObjNr.Location = New System.Drawing.Point(14, 55)
        Me.LblObj1Tab0ObjNr.Name = "LblObj1Tab0ObjNr"
        Me.LblObj1Tab0ObjNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0ObjNr.Size = New System.Drawing.Size(133, 21)
        Me.LblObj1Tab0ObjNr.TabIndex = 3
        Me.LblObj1Tab0ObjNr.Text = "Haus-Nr. "
        Me.LblObj1Tab0ObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Str
        '
        Me.LblObj1Tab0Str.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Str.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Str.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0Str.Location = New System.Drawing.Point(22, 85)
        Me.LblObj1Tab0Str.Name = "LblObj1Tab0Str"
        Me.LblObj1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Str.Size = New System.Drawing.Size(134, 23)
        Me.LblObj1Tab0Str.TabIndex = 6
        Me.LblObj1Tab0Str.Text = "Haus Straße "
        Me.LblObj1Tab0Str.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Eigen1
        '
        Me.LblObj1Tab0Eigen1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Eigen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Eigen1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Eigen1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Eigen1.Location = New System.Drawing.Point(3, 138)
        Me.LblObj1Tab0Eigen1.Name = "LblObj1Tab0Eigen1"
        Me.LblObj1Tab0Eigen1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Eigen1.Size = New System.Drawing.Size(151, 25)
        Me.LblObj1Tab0Eigen1.TabIndex = 11
        Me.LblObj1Tab0Eigen1.Text = "Hauseigentümer Name "
        Me.LblObj1Tab0Eigen1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0Eigen2
        '
        Me.LblObj1Tab0Eigen2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0Eigen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Eigen2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0Eigen2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0Eigen2.Location = New System.Drawing.Point(19, 164)
        Me.LblObj1Tab0Eigen2.Name = "LblObj1Tab0Eigen2"
        Me.LblObj1Tab0Eigen2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0Eigen2.Size = New System.Drawing.Size(136, 20)
        Me.LblObj1Tab0Eigen2.TabIndex = 13
        Me.LblObj1Tab0Eigen2.Text = "Hauseigentümer Name "
        Me.LblObj1Tab0Eigen2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0EigenLand
        '
        Me.LblObj1Tab0EigenLand.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenLand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenLand.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0EigenLand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0EigenLand.Location = New System.Drawing.Point(3, 220)
        Me.LblObj1Tab0EigenLand.Name = "LblObj1Tab0EigenLand"
        Me.LblObj1Tab0EigenLand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0EigenLand.Size = New System.Drawing.Size(155, 22)
        Me.LblObj1Tab0EigenLand.TabIndex = 16
        Me.LblObj1Tab0EigenLand.Text = "Hauseigentümer Land "
        Me.LblObj1Tab0EigenLand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0lNKAbr
        '
        Me.LblObj1Tab0lNKAbr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0lNKAbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0lNKAbr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0lNKAbr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0lNKAbr.Location = New System.Drawing.Point(8, 311)
        Me.LblObj1Tab0lNKAbr.Name = "LblObj1Tab0lNKAbr"
        Me.LblObj1Tab0lNKAbr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0lNKAbr.Size = New System.Drawing.Size(169, 18)
        Me.LblObj1Tab0lNKAbr.TabIndex = 35
        Me.LblObj1Tab0lNKAbr.Text = "letzte NK-Abrechng.  bis  "
        Me.LblObj1Tab0lNKAbr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0lNKAbrHilfe
        '
        Me.LblObj1Tab0lNKAbrHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab0lNKAbrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0lNKAbrHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0lNKAbrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab0lNKAbrHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0lNKAbrHilfe.Location = New System.Drawing.Point(297, 307)
        Me.LblObj1Tab0lNKAbrHilfe.Name = "LblObj1Tab0lNKAbrHilfe"
        Me.LblObj1Tab0lNKAbrHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0lNKAbrHilfe.Size = New System.Drawing.Size(21, 20)
        Me.LblObj1Tab0lNKAbrHilfe.TabIndex = 36
        Me.LblObj1Tab0lNKAbrHilfe.Text = "?"
        Me.LblObj1Tab0lNKAbrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab0EigenStr
        '
        Me.LblObj1Tab0EigenStr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0EigenStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0EigenStr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0EigenStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblObj1Tab0EigenStr.Location = New System.Drawing.Point(6, 190)
        Me.LblObj1Tab0EigenStr.Name = "LblObj1Tab0EigenStr"
        Me.LblObj1Tab0EigenStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0EigenStr.Size = New System.Drawing.Size(150, 22)
        Me.LblObj1Tab0EigenStr.TabIndex = 167
        Me.LblObj1Tab0EigenStr.Text = "Hauseigentümer Straße "
        Me.LblObj1Tab0EigenStr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblObj1Tab0UStIdNr
        '
        Me.LblObj1Tab0UStIdNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0UStIdNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0UStIdNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0UStIdNr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObj1Tab0UStIdNr.Location = New System.Drawing.Point(323, 312)
        Me.LblObj1Tab0UStIdNr.Name = "LblObj1Tab0UStIdNr"
        Me.LblObj1Tab0UStIdNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0UStIdNr.Size = New System.Drawing.Size(160, 18)
        Me.LblObj1Tab0UStIdNr.TabIndex = 39
        Me.LblObj1Tab0UStIdNr.Text = "Umsatzsteuer-IdNr. "
        Me.LblObj1Tab0UStIdNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtObj1Tab0ObjNr
        '
        Me.TxtObj1Tab0ObjNr.AcceptsReturn = True
        Me.TxtObj1Tab0ObjNr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0ObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0ObjNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0ObjNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0ObjNr.Location = New System.Drawing.Point(160, 50)
        Me.TxtObj1Tab0ObjNr.MaxLength = 0
        Me.TxtObj1Tab0ObjNr.Name = "TxtObj1Tab0ObjNr"
        Me.TxtObj1Tab0ObjNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0ObjNr.Size = New System.Drawing.Size(51, 26)
        Me.TxtObj1Tab0ObjNr.TabIndex = 4
        Me.TxtObj1Tab0ObjNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtObj1Tab0Str
        '
        Me.TxtObj1Tab0Str.AcceptsReturn = True
        Me.TxtObj1Tab0Str.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Str.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Str.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Str.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Str.Location = New System.Drawing.Point(160, 82)
        Me.TxtObj1Tab0Str.MaxLength = 30
        Me.TxtObj1Tab0Str.Name = "TxtObj1Tab0Str"
        Me.TxtObj1Tab0Str.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Str.Size = New System.Drawing.Size(310, 26)
        Me.TxtObj1Tab0Str.TabIndex = 8
        '
        'TxtObj1Tab0PLZ
        '
        Me.TxtObj1Tab0PLZ.AcceptsReturn = True
        Me.TxtObj1Tab0PLZ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0PLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0PLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0PLZ.Location = New System.Drawing.Point(159, 111)
        Me.TxtObj1Tab0PLZ.MaxLength = 5
        Me.TxtObj1Tab0PLZ.Name = "TxtObj1Tab0PLZ"
        Me.TxtObj1Tab0PLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0PLZ.Size = New System.Drawing.Size(51, 26)
        Me.TxtObj1Tab0PLZ.TabIndex = 9
        '
        'TxtObj1Tab0Ort
        '
        Me.TxtObj1Tab0Ort.AcceptsReturn = True
        Me.TxtObj1Tab0Ort.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Ort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Ort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Ort.ForeColor = System.Drawing.Color.Black
        Me.TxtObj1Tab0Ort.Location = New System.Drawing.Point(264, 111)
        Me.TxtObj1Tab0Ort.MaxLength = 30
        Me.TxtObj1Tab0Ort.Name = "TxtObj1Tab0Ort"
        Me.TxtObj1Tab0Ort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Ort.Size = New System.Drawing.Size(264, 26)
        Me.TxtObj1Tab0Ort.TabIndex = 10
        '
        'TxtObj1Tab0Eigen1
        '
        Me.TxtObj1Tab0Eigen1.AcceptsReturn = True
        Me.TxtObj1Tab0Eigen1.BackColor = System.Drawing.Color.White
        Me.TxtObj1Tab0Eigen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Eigen1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Eigen1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Eigen1.Location = New System.Drawing.Point(159, 138)
        Me.TxtObj1Tab0Eigen1.MaxLength = 30
        Me.TxtObj1Tab0Eigen1.Name = "TxtObj1Tab0Eigen1"
        Me.TxtObj1Tab0Eigen1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Eigen1.Size = New System.Drawing.Size(369, 26)
        Me.TxtObj1Tab0Eigen1.TabIndex = 11
        '
        'TxtObj1Tab0Eigen2
        '
        Me.TxtObj1Tab0Eigen2.AcceptsReturn = True
        Me.TxtObj1Tab0Eigen2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0Eigen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0Eigen2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0Eigen2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0Eigen2.Location = New System.Drawing.Point(160, 163)
        Me.TxtObj1Tab0Eigen2.MaxLength = 30
        Me.TxtObj1Tab0Eigen2.Name = "TxtObj1Tab0Eigen2"
        Me.TxtObj1Tab0Eigen2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0Eigen2.Size = New System.Drawing.Size(369, 26)
        Me.TxtObj1Tab0Eigen2.TabIndex = 12
        '
        'TxtObj1Tab0EigenLand
        '
        Me.TxtObj1Tab0EigenLand.AcceptsReturn = True
        Me.TxtObj1Tab0EigenLand.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenLand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenLand.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenLand.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenLand.Location = New System.Drawing.Point(163, 217)
        Me.TxtObj1Tab0EigenLand.MaxLength = 3
        Me.TxtObj1Tab0EigenLand.Name = "TxtObj1Tab0EigenLand"
        Me.TxtObj1Tab0EigenLand.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenLand.Size = New System.Drawing.Size(51, 26)
        Me.TxtObj1Tab0EigenLand.TabIndex = 14
        '
        'TxtObj1Tab0EigenPLZ
        '
        Me.TxtObj1Tab0EigenPLZ.AcceptsReturn = True
        Me.TxtObj1Tab0EigenPLZ.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenPLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenPLZ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenPLZ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenPLZ.Location = New System.Drawing.Point(299, 220)
        Me.TxtObj1Tab0EigenPLZ.MaxLength = 5
        Me.TxtObj1Tab0EigenPLZ.Name = "TxtObj1Tab0EigenPLZ"
        Me.TxtObj1Tab0EigenPLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenPLZ.Size = New System.Drawing.Size(54, 26)
        Me.TxtObj1Tab0EigenPLZ.TabIndex = 15
        '
        'TxtObj1Tab0EigenOrt
        '
        Me.TxtObj1Tab0EigenOrt.AcceptsReturn = True
        Me.TxtObj1Tab0EigenOrt.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenOrt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenOrt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenOrt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenOrt.Location = New System.Drawing.Point(416, 217)
        Me.TxtObj1Tab0EigenOrt.MaxLength = 30
        Me.TxtObj1Tab0EigenOrt.Name = "TxtObj1Tab0EigenOrt"
        Me.TxtObj1Tab0EigenOrt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenOrt.Size = New System.Drawing.Size(207, 26)
        Me.TxtObj1Tab0EigenOrt.TabIndex = 19
        '
        'TxtObj1Tab0EigenStr
        '
        Me.TxtObj1Tab0EigenStr.AcceptsReturn = True
        Me.TxtObj1Tab0EigenStr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0EigenStr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0EigenStr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0EigenStr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0EigenStr.Location = New System.Drawing.Point(160, 190)
        Me.TxtObj1Tab0EigenStr.MaxLength = 30
        Me.TxtObj1Tab0EigenStr.Name = "TxtObj1Tab0EigenStr"
        Me.TxtObj1Tab0EigenStr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0EigenStr.Size = New System.Drawing.Size(373, 26)
        Me.TxtObj1Tab0EigenStr.TabIndex = 13
        '
        'TxtObj1Tab0UStIdNr
        '
        Me.TxtObj1Tab0UStIdNr.AcceptsReturn = True
        Me.TxtObj1Tab0UStIdNr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0UStIdNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0UStIdNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0UStIdNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0UStIdNr.Location = New System.Drawing.Point(488, 307)
        Me.TxtObj1Tab0UStIdNr.MaxLength = 16
        Me.TxtObj1Tab0UStIdNr.Name = "TxtObj1Tab0UStIdNr"
        Me.TxtObj1Tab0UStIdNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0UStIdNr.Size = New System.Drawing.Size(104, 26)
        Me.TxtObj1Tab0UStIdNr.TabIndex = 26
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb2)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb1)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3BkBIC)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBIC6)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBIC5)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBIC4)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBIC3)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBIC2)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBIC1)
        Me.TabPage1.Controls.Add(Me.ButtonObj1Tab1Journal6)
        Me.TabPage1.Controls.Add(Me.ButtonObj1Tab1Journal5)
        Me.TabPage1.Controls.Add(Me.ButtonObj1Tab1Journal4)
        Me.TabPage1.Controls.Add(Me.ButtonObj1Tab1Journal3)
        Me.TabPage1.Controls.Add(Me.ButtonObj1Tab1Journal2)
        Me.TabPage1.Controls.Add(Me.ButtonObj1Tab1Journal1)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3KtoAnfHilfe)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3BevBkHilfe)
        Me.TabPage1.Controls.Add(Me.CheckObj1Tab1BevBk6)
        Me.TabPage1.Controls.Add(Me.CheckObj1Tab1BevBk5)
        Me.TabPage1.Controls.Add(Me.CheckObj1Tab1BevBk4)
        Me.TabPage1.Controls.Add(Me.CheckObj1Tab1BevBk3)
        Me.TabPage1.Controls.Add(Me.CheckObj1Tab1BevBk2)
        Me.TabPage1.Controls.Add(Me.CheckObj1Tab1BevBk1)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3KtoAnf)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3KtoInh)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1BkAnfDat1)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3BevBk)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3BkBez)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1Ueb3BkIBAN)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1BkAnfDat2)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1BkAnfDat3)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1BkAnfDat4)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1BkAnfDat5)
        Me.TabPage1.Controls.Add(Me.LblObj1Tab1BkAnfDat6)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBez1)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkIBAN1)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkAnf1)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBez2)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkIBAN2)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkAnf2)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBez3)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkIBAN3)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkAnf3)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBez4)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkIBAN4)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkAnf4)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBez5)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkIBAN5)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkAnf5)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkBez6)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkIBAN6)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkAnf6)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkKtoInh1)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkKtoInh6)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkKtoInh5)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkKtoInh4)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkKtoInh3)
        Me.TabPage1.Controls.Add(Me.TxtObj1Tab1BkKtoInh2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 31)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(903, 532)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Banken"
        '
        'LblObj1Tab1Ueb2
        '
        Me.LblObj1Tab1Ueb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb2.Location = New System.Drawing.Point(14, 35)
        Me.LblObj1Tab1Ueb2.Name = "LblObj1Tab1Ueb2"
        Me.LblObj1Tab1Ueb2.Size = New System.Drawing.Size(723, 30)
        Me.LblObj1Tab1Ueb2.TabIndex = 696
        Me.LblObj1Tab1Ueb2.Text = "LblObj1Tab1Ueb2"
        Me.LblObj1Tab1Ueb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb1
        '
        Me.LblObj1Tab1Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb1.Location = New System.Drawing.Point(14, 8)
        Me.LblObj1Tab1Ueb1.Name = "LblObj1Tab1Ueb1"
        Me.LblObj1Tab1Ueb1.Size = New System.Drawing.Size(717, 23)
        Me.LblObj1Tab1Ueb1.TabIndex = 695
        Me.LblObj1Tab1Ueb1.Text = "LblObj1Tab1Ueb1"
        Me.LblObj1Tab1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb3BkBIC
        '
        Me.LblObj1Tab1Ueb3BkBIC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb3BkBIC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3BkBIC.Location = New System.Drawing.Point(319, 69)
        Me.LblObj1Tab1Ueb3BkBIC.Name = "LblObj1Tab1Ueb3BkBIC"
        Me.LblObj1Tab1Ueb3BkBIC.Size = New System.Drawing.Size(90, 22)
        Me.LblObj1Tab1Ueb3BkBIC.TabIndex = 396
        Me.LblObj1Tab1Ueb3BkBIC.Text = "BIC "
        Me.LblObj1Tab1Ueb3BkBIC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab1BkBIC6
        '
        Me.TxtObj1Tab1BkBIC6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBIC6.Location = New System.Drawing.Point(319, 389)
        Me.TxtObj1Tab1BkBIC6.MaxLength = 20
        Me.TxtObj1Tab1BkBIC6.Name = "TxtObj1Tab1BkBIC6"
        Me.TxtObj1Tab1BkBIC6.Size = New System.Drawing.Size(98, 26)
        Me.TxtObj1Tab1BkBIC6.TabIndex = 90
        '
        'TxtObj1Tab1BkBIC5
        '
        Me.TxtObj1Tab1BkBIC5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBIC5.Location = New System.Drawing.Point(326, 321)
        Me.TxtObj1Tab1BkBIC5.MaxLength = 20
        Me.TxtObj1Tab1BkBIC5.Name = "TxtObj1Tab1BkBIC5"
        Me.TxtObj1Tab1BkBIC5.Size = New System.Drawing.Size(98, 26)
        Me.TxtObj1Tab1BkBIC5.TabIndex = 85
        '
        'TxtObj1Tab1BkBIC4
        '
        Me.TxtObj1Tab1BkBIC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBIC4.Location = New System.Drawing.Point(305, 275)
        Me.TxtObj1Tab1BkBIC4.MaxLength = 20
        Me.TxtObj1Tab1BkBIC4.Name = "TxtObj1Tab1BkBIC4"
        Me.TxtObj1Tab1BkBIC4.Size = New System.Drawing.Size(104, 26)
        Me.TxtObj1Tab1BkBIC4.TabIndex = 76
        '
        'TxtObj1Tab1BkBIC3
        '
        Me.TxtObj1Tab1BkBIC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBIC3.Location = New System.Drawing.Point(312, 225)
        Me.TxtObj1Tab1BkBIC3.MaxLength = 20
        Me.TxtObj1Tab1BkBIC3.Name = "TxtObj1Tab1BkBIC3"
        Me.TxtObj1Tab1BkBIC3.Size = New System.Drawing.Size(112, 26)
        Me.TxtObj1Tab1BkBIC3.TabIndex = 69
        '
        'TxtObj1Tab1BkBIC2
        '
        Me.TxtObj1Tab1BkBIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBIC2.Location = New System.Drawing.Point(307, 184)
        Me.TxtObj1Tab1BkBIC2.MaxLength = 20
        Me.TxtObj1Tab1BkBIC2.Name = "TxtObj1Tab1BkBIC2"
        Me.TxtObj1Tab1BkBIC2.Size = New System.Drawing.Size(110, 26)
        Me.TxtObj1Tab1BkBIC2.TabIndex = 62
        '
        'TxtObj1Tab1BkBIC1
        '
        Me.TxtObj1Tab1BkBIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab1BkBIC1.Location = New System.Drawing.Point(312, 152)
        Me.TxtObj1Tab1BkBIC1.MaxLength = 20
        Me.TxtObj1Tab1BkBIC1.Name = "TxtObj1Tab1BkBIC1"
        Me.TxtObj1Tab1BkBIC1.Size = New System.Drawing.Size(88, 26)
        Me.TxtObj1Tab1BkBIC1.TabIndex = 55
        '
        'ButtonObj1Tab1Journal6
        '
        Me.ButtonObj1Tab1Journal6.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Tab1Journal6.Location = New System.Drawing.Point(786, 390)
        Me.ButtonObj1Tab1Journal6.Name = "ButtonObj1Tab1Journal6"
        Me.ButtonObj1Tab1Journal6.Size = New System.Drawing.Size(78, 28)
        Me.ButtonObj1Tab1Journal6.TabIndex = 694
        Me.ButtonObj1Tab1Journal6.Text = "Journal"
        Me.ButtonObj1Tab1Journal6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonObj1Tab1Journal6.UseVisualStyleBackColor = False
        '
        'ButtonObj1Tab1Journal5
        '
        Me.ButtonObj1Tab1Journal5.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Tab1Journal5.Location = New System.Drawing.Point(786, 319)
        Me.ButtonObj1Tab1Journal5.Name = "ButtonObj1Tab1Journal5"
        Me.ButtonObj1Tab1Journal5.Size = New System.Drawing.Size(78, 28)
        Me.ButtonObj1Tab1Journal5.TabIndex = 587
        Me.ButtonObj1Tab1Journal5.Text = "Journal"
        Me.ButtonObj1Tab1Journal5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonObj1Tab1Journal5.UseVisualStyleBackColor = False
        '
        'ButtonObj1Tab1Journal4
        '
        Me.ButtonObj1Tab1Journal4.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Tab1Journal4.Location = New System.Drawing.Point(776, 263)
        Me.ButtonObj1Tab1Journal4.Name = "ButtonObj1Tab1Journal4"
        Me.ButtonObj1Tab1Journal4.Size = New System.Drawing.Size(80, 22)
        Me.ButtonObj1Tab1Journal4.TabIndex = 484
        Me.ButtonObj1Tab1Journal4.Text = "Journal "
        Me.ButtonObj1Tab1Journal4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonObj1Tab1Journal4.UseVisualStyleBackColor = False
        '
        'ButtonObj1Tab1Journal3
        '
        Me.ButtonObj1Tab1Journal3.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Tab1Journal3.Location = New System.Drawing.Point(778, 217)
        Me.ButtonObj1Tab1Journal3.Name = "ButtonObj1Tab1Journal3"
        Me.ButtonObj1Tab1Journal3.Size = New System.Drawing.Size(78, 22)
        Me.ButtonObj1Tab1Journal3.TabIndex = 373
        Me.ButtonObj1Tab1Journal3.Text = "Journal"
        Me.ButtonObj1Tab1Journal3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonObj1Tab1Journal3.UseVisualStyleBackColor = False
        '
        'ButtonObj1Tab1Journal2
        '
        Me.ButtonObj1Tab1Journal2.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Tab1Journal2.Location = New System.Drawing.Point(778, 181)
        Me.ButtonObj1Tab1Journal2.Name = "ButtonObj1Tab1Journal2"
        Me.ButtonObj1Tab1Journal2.Size = New System.Drawing.Size(78, 22)
        Me.ButtonObj1Tab1Journal2.TabIndex = 266
        Me.ButtonObj1Tab1Journal2.Text = "Journal "
        Me.ButtonObj1Tab1Journal2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonObj1Tab1Journal2.UseVisualStyleBackColor = False
        '
        'ButtonObj1Tab1Journal1
        '
        Me.ButtonObj1Tab1Journal1.BackColor = System.Drawing.Color.White
        Me.ButtonObj1Tab1Journal1.Location = New System.Drawing.Point(776, 145)
        Me.ButtonObj1Tab1Journal1.Name = "ButtonObj1Tab1Journal1"
        Me.ButtonObj1Tab1Journal1.Size = New System.Drawing.Size(80, 26)
        Me.ButtonObj1Tab1Journal1.TabIndex = 159
        Me.ButtonObj1Tab1Journal1.Text = "Journal anzeigen"
        Me.ButtonObj1Tab1Journal1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonObj1Tab1Journal1.UseVisualStyleBackColor = False
        '
        'LblObj1Tab1Ueb3KtoAnfHilfe
        '
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.Location = New System.Drawing.Point(706, 65)
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.Name = "LblObj1Tab1Ueb3KtoAnfHilfe"
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.Size = New System.Drawing.Size(24, 26)
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.TabIndex = 212
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.Text = "?"
        Me.LblObj1Tab1Ueb3KtoAnfHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb3BevBkHilfe
        '
        Me.LblObj1Tab1Ueb3BevBkHilfe.BackColor = System.Drawing.Color.White
        Me.LblObj1Tab1Ueb3BevBkHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3BevBkHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObj1Tab1Ueb3BevBkHilfe.Location = New System.Drawing.Point(876, 69)
        Me.LblObj1Tab1Ueb3BevBkHilfe.Name = "LblObj1Tab1Ueb3BevBkHilfe"
        Me.LblObj1Tab1Ueb3BevBkHilfe.Size = New System.Drawing.Size(17, 20)
        Me.LblObj1Tab1Ueb3BevBkHilfe.TabIndex = 210
        Me.LblObj1Tab1Ueb3BevBkHilfe.Text = "?"
        Me.LblObj1Tab1Ueb3BevBkHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckObj1Tab1BevBk6
        '
        Me.CheckObj1Tab1BevBk6.BackColor = System.Drawing.Color.White
        Me.CheckObj1Tab1BevBk6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk6.Location = New System.Drawing.Point(761, 388)
        Me.CheckObj1Tab1BevBk6.Name = "CheckObj1Tab1BevBk6"
        Me.CheckObj1Tab1BevBk6.Size = New System.Drawing.Size(27, 21)
        Me.CheckObj1Tab1BevBk6.TabIndex = 693
        Me.CheckObj1Tab1BevBk6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk6.UseVisualStyleBackColor = False
        '
        'CheckObj1Tab1BevBk5
        '
        Me.CheckObj1Tab1BevBk5.BackColor = System.Drawing.Color.White
        Me.CheckObj1Tab1BevBk5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk5.Location = New System.Drawing.Point(761, 319)
        Me.CheckObj1Tab1BevBk5.Name = "CheckObj1Tab1BevBk5"
        Me.CheckObj1Tab1BevBk5.Size = New System.Drawing.Size(27, 18)
        Me.CheckObj1Tab1BevBk5.TabIndex = 588
        Me.CheckObj1Tab1BevBk5.UseVisualStyleBackColor = False
        '
        'CheckObj1Tab1BevBk4
        '
        Me.CheckObj1Tab1BevBk4.BackColor = System.Drawing.Color.White
        Me.CheckObj1Tab1BevBk4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk4.Location = New System.Drawing.Point(740, 267)
        Me.CheckObj1Tab1BevBk4.Name = "CheckObj1Tab1BevBk4"
        Me.CheckObj1Tab1BevBk4.Size = New System.Drawing.Size(27, 18)
        Me.CheckObj1Tab1BevBk4.TabIndex = 483
        Me.CheckObj1Tab1BevBk4.UseVisualStyleBackColor = False
        '
        'CheckObj1Tab1BevBk3
        '
        Me.CheckObj1Tab1BevBk3.BackColor = System.Drawing.Color.White
        Me.CheckObj1Tab1BevBk3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk3.Location = New System.Drawing.Point(740, 220)
        Me.CheckObj1Tab1BevBk3.Name = "CheckObj1Tab1BevBk3"
        Me.CheckObj1Tab1BevBk3.Size = New System.Drawing.Size(27, 19)
        Me.CheckObj1Tab1BevBk3.TabIndex = 372
        Me.CheckObj1Tab1BevBk3.UseVisualStyleBackColor = False
        '
        'CheckObj1Tab1BevBk2
        '
        Me.CheckObj1Tab1BevBk2.BackColor = System.Drawing.Color.White
        Me.CheckObj1Tab1BevBk2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk2.Location = New System.Drawing.Point(731, 183)
        Me.CheckObj1Tab1BevBk2.Name = "CheckObj1Tab1BevBk2"
        Me.CheckObj1Tab1BevBk2.Size = New System.Drawing.Size(36, 20)
        Me.CheckObj1Tab1BevBk2.TabIndex = 265
        Me.CheckObj1Tab1BevBk2.UseVisualStyleBackColor = False
        '
        'CheckObj1Tab1BevBk1
        '
        Me.CheckObj1Tab1BevBk1.BackColor = System.Drawing.Color.White
        Me.CheckObj1Tab1BevBk1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk1.Location = New System.Drawing.Point(740, 145)
        Me.CheckObj1Tab1BevBk1.Name = "CheckObj1Tab1BevBk1"
        Me.CheckObj1Tab1BevBk1.Size = New System.Drawing.Size(31, 20)
        Me.CheckObj1Tab1BevBk1.TabIndex = 158
        Me.CheckObj1Tab1BevBk1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckObj1Tab1BevBk1.UseVisualStyleBackColor = False
        '
        'LblObj1Tab1Ueb3KtoAnf
        '
        Me.LblObj1Tab1Ueb3KtoAnf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb3KtoAnf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3KtoAnf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb3KtoAnf.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb3KtoAnf.Location = New System.Drawing.Point(546, 66)
        Me.LblObj1Tab1Ueb3KtoAnf.Name = "LblObj1Tab1Ueb3KtoAnf"
        Me.LblObj1Tab1Ueb3KtoAnf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb3KtoAnf.Size = New System.Drawing.Size(158, 27)
        Me.LblObj1Tab1Ueb3KtoAnf.TabIndex = 92
        Me.LblObj1Tab1Ueb3KtoAnf.Text = "Kontoanfangsstand"
        Me.LblObj1Tab1Ueb3KtoAnf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblObj1Tab1Ueb3KtoInh
        '
        Me.LblObj1Tab1Ueb3KtoInh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb3KtoInh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3KtoInh.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb3KtoInh.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb3KtoInh.Location = New System.Drawing.Point(422, 67)
        Me.LblObj1Tab1Ueb3KtoInh.Name = "LblObj1Tab1Ueb3KtoInh"
        Me.LblObj1Tab1Ueb3KtoInh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb3KtoInh.Size = New System.Drawing.Size(110, 24)
        Me.LblObj1Tab1Ueb3KtoInh.TabIndex = 181
        Me.LblObj1Tab1Ueb3KtoInh.Text = "Kontoinhaber "
        Me.LblObj1Tab1Ueb3KtoInh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1BkAnfDat1
        '
        Me.LblObj1Tab1BkAnfDat1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1BkAnfDat1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1BkAnfDat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1BkAnfDat1.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1BkAnfDat1.Location = New System.Drawing.Point(546, 152)
        Me.LblObj1Tab1BkAnfDat1.Name = "LblObj1Tab1BkAnfDat1"
        Me.LblObj1Tab1BkAnfDat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1BkAnfDat1.Size = New System.Drawing.Size(113, 19)
        Me.LblObj1Tab1BkAnfDat1.TabIndex = 185
        Me.LblObj1Tab1BkAnfDat1.Text = "TT.MM.JJJJ"
        Me.LblObj1Tab1BkAnfDat1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObj1Tab1Ueb3BevBk
        '
        Me.LblObj1Tab1Ueb3BevBk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb3BevBk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3BevBk.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb3BevBk.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb3BevBk.Location = New System.Drawing.Point(740, 71)
        Me.LblObj1Tab1Ueb3BevBk.Name = "LblObj1Tab1Ueb3BevBk"
        Me.LblObj1Tab1Ueb3BevBk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb3BevBk.Size = New System.Drawing.Size(133, 22)
        Me.LblObj1Tab1Ueb3BevBk.TabIndex = 186
        Me.LblObj1Tab1Ueb3BevBk.Text = "bevorzugte Bank"
        Me.LblObj1Tab1Ueb3BevBk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblObj1Tab1Ueb3BkBez
        '
        Me.LblObj1Tab1Ueb3BkBez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb3BkBez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3BkBez.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb3BkBez.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb3BkBez.Location = New System.Drawing.Point(14, 69)
        Me.LblObj1Tab1Ueb3BkBez.Name = "LblObj1Tab1Ueb3BkBez"
        Me.LblObj1Tab1Ueb3BkBez.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb3BkBez.Size = New System.Drawing.Size(149, 24)
        Me.LblObj1Tab1Ueb3BkBez.TabIndex = 187
        Me.LblObj1Tab1Ueb3BkBez.Text = "Bankbezeichnung"
        Me.LblObj1Tab1Ueb3BkBez.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1Ueb3BkIBAN
        '
        Me.LblObj1Tab1Ueb3BkIBAN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1Ueb3BkIBAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1Ueb3BkIBAN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1Ueb3BkIBAN.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1Ueb3BkIBAN.Location = New System.Drawing.Point(169, 69)
        Me.LblObj1Tab1Ueb3BkIBAN.Name = "LblObj1Tab1Ueb3BkIBAN"
        Me.LblObj1Tab1Ueb3BkIBAN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1Ueb3BkIBAN.Size = New System.Drawing.Size(144, 22)
        Me.LblObj1Tab1Ueb3BkIBAN.TabIndex = 188
        Me.LblObj1Tab1Ueb3BkIBAN.Text = "IBAN"
        Me.LblObj1Tab1Ueb3BkIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObj1Tab1BkAnfDat2
        '
        Me.LblObj1Tab1BkAnfDat2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1BkAnfDat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1BkAnfDat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab1BkAnfDat2.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab1BkAnfDat2.Location = New System.Drawing.Point(546, 184)
        Me.LblObj1Tab1BkAnfDat2.Name = "LblObj1Tab1BkAnfDat2"
        Me.LblObj1Tab1BkAnfDat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab1BkAnfDat2.Size = New System.Drawing.Size(105, 25)
        Me.LblObj1Tab1BkAnfDat2.TabIndex = 190
        Me.LblObj1Tab1BkAnfDat2.Text = "TT.MM.JJJJ"
        Me.LblObj1Tab1BkAnfDat2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObj1Tab1BkAnfDat3
        '
        Me.LblObj1Tab1BkAnfDat3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab1BkAnfDat3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab1BkAnfDat3.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
