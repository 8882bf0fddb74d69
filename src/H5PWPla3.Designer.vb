Partial Class H5PWPla3
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    'Mit dem Windows Form-Designer kann dies modifiziert werden.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PWPla3))
        Me.ButtonWPla3Sp = New System.Windows.Forms.Button
        Me.ButtonWPla3Vor = New System.Windows.Forms.Button
        Me.ButtonWPla3Zurueck = New System.Windows.Forms.Button
        Me.TxtWPla3NeuerAnteil = New System.Windows.Forms.TextBox
        Me.LblWPla3Oben2 = New System.Windows.Forms.Label
        Me.LblWPla3AlphaCode = New System.Windows.Forms.Label
        Me.LblWPla3Oben1 = New System.Windows.Forms.Label
        Me.LblWPla3EhtNr = New System.Windows.Forms.Label
        Me.LblWPla3Bereits = New System.Windows.Forms.Label
        Me.LblWPla3Rest = New System.Windows.Forms.Label
        Me.LblWPla3EhtNrAnzeige = New System.Windows.Forms.Label
        Me.LblWPla3Su = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuWPla3DruckStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuWPla3Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.LblWPla3SuHilfe = New System.Windows.Forms.Label
        Me.LblWPla3BereitsHilfe = New System.Windows.Forms.Label
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.LblWPla3NeuerAnteil = New System.Windows.Forms.Label
        Me.LblWPla3AlphaCodeAnzeige = New System.Windows.Forms.Label
        Me.LblWPla3ListViewEhtNr = New System.Windows.Forms.Label
        Me.LblWPla3SpHilfe = New System.Windows.Forms.Label
        Me.LblWPla3Eingabe = New System.Windows.Forms.Label
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonWPla3Sp
        '
        Me.ButtonWPla3Sp.BackColor = System.Drawing.Color.White
        Me.ButtonWPla3Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonWPla3Sp.ForeColor = System.Drawing.Color.Black
        Me.ButtonWPla3Sp.Location = New System.Drawing.Point(597, 373)
        Me.ButtonWPla3Sp.Name = "ButtonWPla3Sp"
        Me.ButtonWPla3Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonWPla3Sp.Size = New System.Drawing.Size(102, 31)
        Me.ButtonWPla3Sp.TabIndex = 3
        Me.ButtonWPla3Sp.Text = "speichern"
        Me.ButtonWPla3Sp.UseVisualStyleBackColor = False
        '
        'ButtonWPla3Vor
        '
        Me.ButtonWPla3Vor.BackColor = System.Drawing.Color.White
        Me.ButtonWPla3Vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonWPla3Vor.ForeColor = System.Drawing.Color.Black
        Me.ButtonWPla3Vor.Location = New System.Drawing.Point(321, 400)
        Me.ButtonWPla3Vor.Name = "ButtonWPla3Vor"
        Me.ButtonWPla3Vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonWPla3Vor.Size = New System.Drawing.Size(103, 24)
        Me.ButtonWPla3Vor.TabIndex = 4
        Me.ButtonWPla3Vor.Text = " &weiter"
        Me.ButtonWPla3Vor.UseVisualStyleBackColor = False
        '
        'ButtonWPla3Zurueck
        '
        Me.ButtonWPla3Zurueck.BackColor = System.Drawing.Color.White
        Me.ButtonWPla3Zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonWPla3Zurueck.ForeColor = System.Drawing.Color.Black
        Me.ButtonWPla3Zurueck.Location = New System.Drawing.Point(185, 400)
        Me.ButtonWPla3Zurueck.Name = "ButtonWPla3Zurueck"
        Me.ButtonWPla3Zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonWPla3Zurueck.Size = New System.Drawing.Size(105, 24)
        Me.ButtonWPla3Zurueck.TabIndex = 5
        Me.ButtonWPla3Zurueck.Text = " &zurück "
        Me.ButtonWPla3Zurueck.UseVisualStyleBackColor = False
        '
        'TxtWPla3NeuerAnteil
        '
        Me.TxtWPla3NeuerAnteil.AcceptsReturn = True
        Me.TxtWPla3NeuerAnteil.BackColor = System.Drawing.Color.White
        Me.TxtWPla3NeuerAnteil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWPla3NeuerAnteil.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWPla3NeuerAnteil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWPla3NeuerAnteil.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWPla3NeuerAnteil.Location = New System.Drawing.Point(774, 348)
        Me.TxtWPla3NeuerAnteil.MaxLength = 0
        Me.TxtWPla3NeuerAnteil.Name = "TxtWPla3NeuerAnteil"
        Me.TxtWPla3NeuerAnteil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWPla3NeuerAnteil.Size = New System.Drawing.Size(133, 23)
        Me.TxtWPla3NeuerAnteil.TabIndex = 2
        Me.TxtWPla3NeuerAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblWPla3Oben2
        '
        Me.LblWPla3Oben2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3Oben2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3Oben2.ForeColor = System.Drawing.Color.Black
        Me.LblWPla3Oben2.Location = New System.Drawing.Point(5, 73)
        Me.LblWPla3Oben2.Name = "LblWPla3Oben2"
        Me.LblWPla3Oben2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3Oben2.Size = New System.Drawing.Size(620, 24)
        Me.LblWPla3Oben2.TabIndex = 13
        Me.LblWPla3Oben2.Text = "LblWPla3Oben2"
        Me.LblWPla3Oben2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3AlphaCode
        '
        Me.LblWPla3AlphaCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3AlphaCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3AlphaCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3AlphaCode.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3AlphaCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWPla3AlphaCode.Location = New System.Drawing.Point(665, 323)
        Me.LblWPla3AlphaCode.Name = "LblWPla3AlphaCode"
        Me.LblWPla3AlphaCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3AlphaCode.Size = New System.Drawing.Size(103, 23)
        Me.LblWPla3AlphaCode.TabIndex = 12
        Me.LblWPla3AlphaCode.Text = "Alpha-Code"
        Me.LblWPla3AlphaCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWPla3Oben1
        '
        Me.LblWPla3Oben1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3Oben1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3Oben1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3Oben1.ForeColor = System.Drawing.Color.Black
        Me.LblWPla3Oben1.Location = New System.Drawing.Point(6, 39)
        Me.LblWPla3Oben1.Name = "LblWPla3Oben1"
        Me.LblWPla3Oben1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3Oben1.Size = New System.Drawing.Size(619, 23)
        Me.LblWPla3Oben1.TabIndex = 11
        Me.LblWPla3Oben1.Text = "LblWPla3Oben1"
        Me.LblWPla3Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3EhtNr
        '
        Me.LblWPla3EhtNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3EhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3EhtNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3EhtNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3EhtNr.ForeColor = System.Drawing.Color.Black
        Me.LblWPla3EhtNr.Location = New System.Drawing.Point(597, 322)
        Me.LblWPla3EhtNr.Name = "LblWPla3EhtNr"
        Me.LblWPla3EhtNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3EhtNr.Size = New System.Drawing.Size(60, 23)
        Me.LblWPla3EhtNr.TabIndex = 10
        Me.LblWPla3EhtNr.Text = "Woh."
        Me.LblWPla3EhtNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3Bereits
        '
        Me.LblWPla3Bereits.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3Bereits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3Bereits.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3Bereits.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3Bereits.ForeColor = System.Drawing.Color.Black
        Me.LblWPla3Bereits.Location = New System.Drawing.Point(321, 185)
        Me.LblWPla3Bereits.Name = "LblWPla3Bereits"
        Me.LblWPla3Bereits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3Bereits.Size = New System.Drawing.Size(187, 23)
        Me.LblWPla3Bereits.TabIndex = 7
        Me.LblWPla3Bereits.Text = " bereits aufgeteilt "
        Me.LblWPla3Bereits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWPla3Rest
        '
        Me.LblWPla3Rest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3Rest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3Rest.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3Rest.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3Rest.ForeColor = System.Drawing.Color.Black
        Me.LblWPla3Rest.Location = New System.Drawing.Point(566, 185)
        Me.LblWPla3Rest.Name = "LblWPla3Rest"
        Me.LblWPla3Rest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3Rest.Size = New System.Drawing.Size(167, 23)
        Me.LblWPla3Rest.TabIndex = 8
        Me.LblWPla3Rest.Text = " Rest "
        Me.LblWPla3Rest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWPla3EhtNrAnzeige
        '
        Me.LblWPla3EhtNrAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3EhtNrAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3EhtNrAnzeige.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3EhtNrAnzeige.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3EhtNrAnzeige.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWPla3EhtNrAnzeige.Location = New System.Drawing.Point(597, 348)
        Me.LblWPla3EhtNrAnzeige.Name = "LblWPla3EhtNrAnzeige"
        Me.LblWPla3EhtNrAnzeige.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3EhtNrAnzeige.Size = New System.Drawing.Size(62, 23)
        Me.LblWPla3EhtNrAnzeige.TabIndex = 9
        Me.LblWPla3EhtNrAnzeige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3Su
        '
        Me.LblWPla3Su.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3Su.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3Su.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWPla3Su.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3Su.ForeColor = System.Drawing.Color.Black
        Me.LblWPla3Su.Location = New System.Drawing.Point(6, 181)
        Me.LblWPla3Su.Name = "LblWPla3Su"
        Me.LblWPla3Su.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWPla3Su.Size = New System.Drawing.Size(259, 23)
        Me.LblWPla3Su.TabIndex = 6
        Me.LblWPla3Su.Text = "Ausgaben Wirtschaftsplan EUR"
        Me.LblWPla3Su.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuWPla3DruckStart, Me.MnuAnzStObj, Me.MnuAnzEhtSuAbr, Me.MnuWPla3Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(814, 30)
        Me.MenuStrip2.TabIndex = 15
        '
        'MnuWPla3DruckStart
        '
        Me.MnuWPla3DruckStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator6, Me.Druckerschrift, Me.ToolStripSeparator5, Me.Druckvorschau, Me.ToolStripSeparator4, Me.Drucken})
        Me.MnuWPla3DruckStart.Name = "MnuWPla3DruckStart"
        Me.MnuWPla3DruckStart.Size = New System.Drawing.Size(73, 26)
        Me.MnuWPla3DruckStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 26)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 26)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuWPla3Ende
        '
        Me.MnuWPla3Ende.Name = "MnuWPla3Ende"
        Me.MnuWPla3Ende.Size = New System.Drawing.Size(54, 26)
        Me.MnuWPla3Ende.Text = "Ende"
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
        'LblWPla3SuHilfe
        '
        Me.LblWPla3SuHilfe.BackColor = System.Drawing.Color.White
        Me.LblWPla3SuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3SuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3SuHilfe.Location = New System.Drawing.Point(270, 184)
        Me.LblWPla3SuHilfe.Name = "LblWPla3SuHilfe"
        Me.LblWPla3SuHilfe.Size = New System.Drawing.Size(45, 24)
        Me.LblWPla3SuHilfe.TabIndex = 16
        Me.LblWPla3SuHilfe.Text = "?"
        Me.LblWPla3SuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3BereitsHilfe
        '
        Me.LblWPla3BereitsHilfe.BackColor = System.Drawing.Color.White
        Me.LblWPla3BereitsHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3BereitsHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3BereitsHilfe.Location = New System.Drawing.Point(515, 181)
        Me.LblWPla3BereitsHilfe.Name = "LblWPla3BereitsHilfe"
        Me.LblWPla3BereitsHilfe.Size = New System.Drawing.Size(45, 27)
        Me.LblWPla3BereitsHilfe.TabIndex = 17
        Me.LblWPla3BereitsHilfe.Text = "?"
        Me.LblWPla3BereitsHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(8, 122)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(617, 44)
        Me.ListViewVKtoNr.TabIndex = 0
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(5, 308)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(562, 70)
        Me.ListViewEhtNr.TabIndex = 1
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'LblWPla3NeuerAnteil
        '
        Me.LblWPla3NeuerAnteil.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3NeuerAnteil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3NeuerAnteil.Location = New System.Drawing.Point(764, 324)
        Me.LblWPla3NeuerAnteil.Name = "LblWPla3NeuerAnteil"
        Me.LblWPla3NeuerAnteil.Size = New System.Drawing.Size(143, 21)
        Me.LblWPla3NeuerAnteil.TabIndex = 125
        Me.LblWPla3NeuerAnteil.Text = "neuer Anteil EUR"
        Me.LblWPla3NeuerAnteil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3AlphaCodeAnzeige
        '
        Me.LblWPla3AlphaCodeAnzeige.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3AlphaCodeAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3AlphaCodeAnzeige.Location = New System.Drawing.Point(665, 348)
        Me.LblWPla3AlphaCodeAnzeige.Name = "LblWPla3AlphaCodeAnzeige"
        Me.LblWPla3AlphaCodeAnzeige.Size = New System.Drawing.Size(103, 22)
        Me.LblWPla3AlphaCodeAnzeige.TabIndex = 126
        Me.LblWPla3AlphaCodeAnzeige.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWPla3ListViewEhtNr
        '
        Me.LblWPla3ListViewEhtNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblWPla3ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3ListViewEhtNr.Location = New System.Drawing.Point(8, 276)
        Me.LblWPla3ListViewEhtNr.Name = "LblWPla3ListViewEhtNr"
        Me.LblWPla3ListViewEhtNr.Size = New System.Drawing.Size(559, 28)
        Me.LblWPla3ListViewEhtNr.TabIndex = 130
        Me.LblWPla3ListViewEhtNr.Text = "LblWPla3ListViewEhtNr"
        Me.LblWPla3ListViewEhtNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3SpHilfe
        '
        Me.LblWPla3SpHilfe.BackColor = System.Drawing.Color.White
        Me.LblWPla3SpHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3SpHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWPla3SpHilfe.Location = New System.Drawing.Point(705, 385)
        Me.LblWPla3SpHilfe.Name = "LblWPla3SpHilfe"
        Me.LblWPla3SpHilfe.Size = New System.Drawing.Size(38, 19)
        Me.LblWPla3SpHilfe.TabIndex = 132
        Me.LblWPla3SpHilfe.Text = "?"
        Me.LblWPla3SpHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblWPla3Eingabe
        '
        Me.LblWPla3Eingabe.BackColor = System.Drawing.Color.White
        Me.LblWPla3Eingabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblWPla3Eingabe.Location = New System.Drawing.Point(597, 276)
        Me.LblWPla3Eingabe.Name = "LblWPla3Eingabe"
        Me.LblWPla3Eingabe.Size = New System.Drawing.Size(230, 28)
        Me.LblWPla3Eingabe.TabIndex = 133
        Me.LblWPla3Eingabe.Text = "LblWPla3Eingabe"
        Me.LblWPla3Eingabe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'H5PWPla3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(912, 488)
        Me.Controls.Add(Me.LblWPla3Eingabe)
        Me.Controls.Add(Me.LblWPla3SpHilfe)
        Me.Controls.Add(Me.LblWPla3ListViewEhtNr)
        Me.Controls.Add(Me.LblWPla3AlphaCodeAnzeige)
        Me.Controls.Add(Me.LblWPla3NeuerAnteil)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.LblWPla3BereitsHilfe)
        Me.Controls.Add(Me.LblWPla3SuHilfe)
        Me.Controls.Add(Me.ButtonWPla3Sp)
        Me.Controls.Add(Me.ButtonWPla3Vor)
        Me.Controls.Add(Me.ButtonWPla3Zurueck)
        Me.Controls.Add(Me.TxtWPla3NeuerAnteil)
        Me.Controls.Add(Me.LblWPla3Oben2)
        Me.Controls.Add(Me.LblWPla3AlphaCode)
        Me.Controls.Add(Me.LblWPla3Oben1)
        Me.Controls.Add(Me.LblWPla3EhtNr)
        Me.Controls.Add(Me.LblWPla3Bereits)
        Me.Controls.Add(Me.LblWPla3Rest)
        Me.Controls.Add(Me.LblWPla3EhtNrAnzeige)
        Me.Controls.Add(Me.LblWPla3Su)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(134, 119)
        Me.MinimizeBox = False
        Me.Name = "H5PWPla3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PWPla3 man. Aufteilungen mit  Zähler 1-5"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
End Class
