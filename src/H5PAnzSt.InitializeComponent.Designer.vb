Partial Class H5PAnzSt
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PAnzSt))
        Me.RadioAnzStEigentuemerGA5 = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStEigentuemerGA4 = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStEigentuemerGA3 = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStEigentuemerGA2 = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStEigentuemerGA1 = New System.Windows.Forms.RadioButton()
        Me.TxtAnzStAnwesenheitOrtDatum = New System.Windows.Forms.TextBox()
        Me.LblAnzStUeb1 = New System.Windows.Forms.Label()
        Me.LblAnzStAnwesenheitOrtDatum = New System.Windows.Forms.Label()
        Me.LblAnzStUeb2 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnzStDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.GroupBoxEigentuemerGA15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioAnzStMieterAlle = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStBankkonten = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStEigentuemerKurz = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStEigentuemerLang = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStAnwesenheitLang = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStAnwesenheitKurz = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStLeerstand = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStAlleObj = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStMieterStaMieten = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStMieterAkt = New System.Windows.Forms.RadioButton()
        Me.RadioAnzStMieterBetr = New System.Windows.Forms.RadioButton()
        Me.ButtonAnzStEigentuemerAnzNeu = New System.Windows.Forms.Button()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBoxEigentuemerGA15.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioAnzStEigentuemerGA5
        '
        Me.RadioAnzStEigentuemerGA5.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAnzStEigentuemerGA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnzStEigentuemerGA5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnzStEigentuemerGA5.Location = New System.Drawing.Point(321, 19)
        Me.RadioAnzStEigentuemerGA5.Name = "RadioAnzStEigentuemerGA5"
        Me.RadioAnzStEigentuemerGA5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnzStEigentuemerGA5.Size = New System.Drawing.Size(69, 18)
        Me.RadioAnzStEigentuemerGA5.TabIndex = 5
        Me.RadioAnzStEigentuemerGA5.TabStop = True
        Me.RadioAnzStEigentuemerGA5.Text = "GA5"
        Me.RadioAnzStEigentuemerGA5.UseVisualStyleBackColor = False
        '
        'RadioAnzStEigentuemerGA4
        '
        Me.RadioAnzStEigentuemerGA4.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAnzStEigentuemerGA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnzStEigentuemerGA4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnzStEigentuemerGA4.Location = New System.Drawing.Point(246, 20)
        Me.RadioAnzStEigentuemerGA4.Name = "RadioAnzStEigentuemerGA4"
        Me.RadioAnzStEigentuemerGA4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnzStEigentuemerGA4.Size = New System.Drawing.Size(65, 19)
        Me.RadioAnzStEigentuemerGA4.TabIndex = 4
        Me.RadioAnzStEigentuemerGA4.TabStop = True
        Me.RadioAnzStEigentuemerGA4.Text = "GA4"
        Me.RadioAnzStEigentuemerGA4.UseVisualStyleBackColor = False
        '
        'RadioAnzStEigentuemerGA3
        '
        Me.RadioAnzStEigentuemerGA3.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAnzStEigentuemerGA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnzStEigentuemerGA3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnzStEigentuemerGA3.Location = New System.Drawing.Point(173, 18)
        Me.RadioAnzStEigentuemerGA3.Name = "RadioAnzStEigentuemerGA3"
        Me.RadioAnzStEigentuemerGA3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnzStEigentuemerGA3.Size = New System.Drawing.Size(67, 20)
        Me.RadioAnzStEigentuemerGA3.TabIndex = 3
        Me.RadioAnzStEigentuemerGA3.TabStop = True
        Me.RadioAnzStEigentuemerGA3.Text = "GA3"
        Me.RadioAnzStEigentuemerGA3.UseVisualStyleBackColor = False
        '
        'RadioAnzStEigentuemerGA2
        '
        Me.RadioAnzStEigentuemerGA2.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAnzStEigentuemerGA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnzStEigentuemerGA2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnzStEigentuemerGA2.Location = New System.Drawing.Point(89, 18)
        Me.RadioAnzStEigentuemerGA2.Name = "RadioAnzStEigentuemerGA2"
        Me.RadioAnzStEigentuemerGA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnzStEigentuemerGA2.Size = New System.Drawing.Size(63, 23)
        Me.RadioAnzStEigentuemerGA2.TabIndex = 2
        Me.RadioAnzStEigentuemerGA2.TabStop = True
        Me.RadioAnzStEigentuemerGA2.Text = "GA2"
        Me.RadioAnzStEigentuemerGA2.UseVisualStyleBackColor = False
        '
        'RadioAnzStEigentuemerGA1
        '
        Me.RadioAnzStEigentuemerGA1.BackColor = System.Drawing.Color.White
        Me.RadioAnzStEigentuemerGA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAnzStEigentuemerGA1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAnzStEigentuemerGA1.Location = New System.Drawing.Point(6, 19)
        Me.RadioAnzStEigentuemerGA1.Name = "RadioAnzStEigentuemerGA1"
        Me.RadioAnzStEigentuemerGA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAnzStEigentuemerGA1.Size = New System.Drawing.Size(61, 20)
        Me.RadioAnzStEigentuemerGA1.TabIndex = 1
        Me.RadioAnzStEigentuemerGA1.TabStop = True
        Me.RadioAnzStEigentuemerGA1.Text = "GA1"
        Me.RadioAnzStEigentuemerGA1.UseVisualStyleBackColor = False
        '
        'TxtAnzStAnwesenheitOrtDatum
        '
        Me.TxtAnzStAnwesenheitOrtDatum.AcceptsReturn = True
        Me.TxtAnzStAnwesenheitOrtDatum.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnzStAnwesenheitOrtDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAnzStAnwesenheitOrtDatum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAnzStAnwesenheitOrtDatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAnzStAnwesenheitOrtDatum.Location = New System.Drawing.Point(12, 189)
        Me.TxtAnzStAnwesenheitOrtDatum.MaxLength = 77
        Me.TxtAnzStAnwesenheitOrtDatum.Name = "TxtAnzStAnwesenheitOrtDatum"
        Me.TxtAnzStAnwesenheitOrtDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAnzStAnwesenheitOrtDatum.Size = New System.Drawing.Size(370, 25)
        Me.TxtAnzStAnwesenheitOrtDatum.TabIndex = 59
        '
        'LblAnzStUeb1
        '
        Me.LblAnzStUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnzStUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnzStUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnzStUeb1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAnzStUeb1.Location = New System.Drawing.Point(5, 59)
        Me.LblAnzStUeb1.Name = "LblAnzStUeb1"
        Me.LblAnzStUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnzStUeb1.Size = New System.Drawing.Size(882, 24)
        Me.LblAnzStUeb1.TabIndex = 18
        Me.LblAnzStUeb1.Text = "LblAnzStUeb1"
        Me.LblAnzStUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnzStAnwesenheitOrtDatum
        '
        Me.LblAnzStAnwesenheitOrtDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnzStAnwesenheitOrtDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnzStAnwesenheitOrtDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnzStAnwesenheitOrtDatum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAnzStAnwesenheitOrtDatum.Location = New System.Drawing.Point(12, 165)
        Me.LblAnzStAnwesenheitOrtDatum.Name = "LblAnzStAnwesenheitOrtDatum"
        Me.LblAnzStAnwesenheitOrtDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnzStAnwesenheitOrtDatum.Size = New System.Drawing.Size(386, 21)
        Me.LblAnzStAnwesenheitOrtDatum.TabIndex = 10
        Me.LblAnzStAnwesenheitOrtDatum.Text = "Textzeile für die Anwesenheitsliste, z.B. Ort und Datum  "
        Me.LblAnzStAnwesenheitOrtDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAnzStUeb2
        '
        Me.LblAnzStUeb2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnzStUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnzStUeb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnzStUeb2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnzStUeb2.ForeColor = System.Drawing.Color.Black
        Me.LblAnzStUeb2.Location = New System.Drawing.Point(5, 303)
        Me.LblAnzStUeb2.Name = "LblAnzStUeb2"
        Me.LblAnzStUeb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnzStUeb2.Size = New System.Drawing.Size(675, 22)
        Me.LblAnzStUeb2.TabIndex = 6
        Me.LblAnzStUeb2.Text = "LblAnzStUeb2"
        Me.LblAnzStUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnzStDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtSuAbr, Me.MnuAnzStEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(917, 28)
        Me.MenuStrip2.TabIndex = 19
        '
        'MnuAnzStDruStart
        '
        Me.MnuAnzStDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator4, Me.Druckerschrift, Me.ToolStripSeparator5, Me.Druckvorschau, Me.ToolStripSeparator6, Me.Drucken})
        Me.MnuAnzStDruStart.Name = "MnuAnzStDruStart"
        Me.MnuAnzStDruStart.Size = New System.Drawing.Size(131, 24)
        Me.MnuAnzStDruStart.Text = "Anzeige drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(183, 6)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(183, 6)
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
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 24)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 24)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuAnzStEnde
        '
        Me.MnuAnzStEnde.Name = "MnuAnzStEnde"
        Me.MnuAnzStEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuAnzStEnde.Text = "Ende"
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
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(917, 28)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator15, Me.MnuStVKto, Me.ToolStripSeparator14, Me.MnuStEht, Me.ToolStripSeparator13, Me.MnuStAnw, Me.ToolStripSeparator11, Me.MnuStAnz, Me.ToolStripSeparator10, Me.MnuStTermigO, Me.ToolStripSeparator3, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 24)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator19, Me.MnuBuchSollO, Me.ToolStripSeparator18, Me.MnuBuchSollm, Me.ToolStripSeparator17, Me.MnuBuchSollKaut, Me.ToolStripSeparator41, Me.MnuBuchZahl, Me.ToolStripSeparator16, Me.MnuBuchLoe, Me.ToolStripSeparator7, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 24)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator30, Me.MnuAusEinzM, Me.ToolStripSeparator29, Me.MnuAusEinzE, Me.ToolStripSeparator49, Me.MnuAusAusl, Me.ToolStripSeparator28, Me.MnuAusKaut, Me.ToolStripSeparator27, Me.MnuAusObjAu, Me.ToolStripSeparator26, Me.MnuAusEinUeb, Me.ToolStripSeparator25, Me.MnuAusVorSt, Me.ToolStripSeparator24, Me.MnuAusMwSt, Me.ToolStripSeparator23, Me.MnuAusKonto, Me.ToolStripSeparator22, Me.MnuAusSaldogO, Me.ToolStripSeparator21, Me.MnuAusSaldoaO, Me.ToolStripSeparator20, Me.MnuAusMahn, Me.ToolStripSeparator2, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 24)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMwSt
        '
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMwSt.Text = "MnuAusMwSt"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator34, Me.MnuAbrAbr, Me.ToolStripSeparator33, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 24)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator38, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 24)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator1, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
        Me.MnuAnsicht.Text = "Ansicht"
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(5, 83)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(358, 66)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BackColor = System.Drawing.Color.White
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(5, 328)
        Me.ListViewAnzeige.MultiSelect = False
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(675, 174)
        Me.ListViewAnzeige.TabIndex = 5
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'GroupBoxEigentuemerGA15
        '
        Me.GroupBoxEigentuemerGA15.BackColor = System.Drawing.Color.White
        Me.GroupBoxEigentuemerGA15.Controls.Add(Me.RadioAnzStEigentuemerGA5)
        Me.GroupBoxEigentuemerGA15.Controls.Add(Me.RadioAnzStEigentuemerGA1)
        Me.GroupBoxEigentuemerGA15.Controls.Add(Me.RadioAnzStEigentuemerGA4)
        Me.GroupBoxEigentuemerGA15.Controls.Add(Me.RadioAnzStEigentuemerGA2)
        Me.GroupBoxEigentuemerGA15.Controls.Add(Me.RadioAnzStEigentuemerGA3)
        Me.GroupBoxEigentuemerGA15.Location = New System.Drawing.Point(12, 220)
        Me.GroupBoxEigentuemerGA15.Name = "GroupBoxEigentuemerGA15"
        Me.GroupBoxEigentuemerGA15.Size = New System.Drawing.Size(386, 47)
        Me.GroupBoxEigentuemerGA15.TabIndex = 58
        Me.GroupBoxEigentuemerGA15.TabStop = False
        Me.GroupBoxEigentuemerGA15.Text = "Anzeige der Miteigentums-Anteile "
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.RadioAnzStMieterAlle)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStBankkonten)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStEigentuemerKurz)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStEigentuemerLang)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStAnwesenheitLang)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStAnwesenheitKurz)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStLeerstand)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStAlleObj)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStMieterStaMieten)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStMieterAkt)
        Me.GroupBox1.Controls.Add(Me.RadioAnzStMieterBetr)
        Me.GroupBox1.Location = New System.Drawing.Point(404, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(534, 201)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Anzeige"
        '
        'RadioAnzStMieterAlle
        '
        Me.RadioAnzStMieterAlle.AutoSize = True
        Me.RadioAnzStMieterAlle.Location = New System.Drawing.Point(261, 92)
        Me.RadioAnzStMieterAlle.Name = "RadioAnzStMieterAlle"
        Me.RadioAnzStMieterAlle.Size = New System.Drawing.Size(188, 22)
        Me.RadioAnzStMieterAlle.TabIndex = 30
        Me.RadioAnzStMieterAlle.TabStop = True
        Me.RadioAnzStMieterAlle.Text = "Mieterliste, alle Mieter"
        Me.RadioAnzStMieterAlle.UseVisualStyleBackColor = True
        '
        'RadioAnzStBankkonten
        '
        Me.RadioAnzStBankkonten.Location = New System.Drawing.Point(17, 78)
        Me.RadioAnzStBankkonten.Name = "RadioAnzStBankkonten"
        Me.RadioAnzStBankkonten.Size = New System.Drawing.Size(161, 21)
        Me.RadioAnzStBankkonten.TabIndex = 12
        Me.RadioAnzStBankkonten.TabStop = True
        Me.RadioAnzStBankkonten.Text = "Bankkontenliste"
        Me.RadioAnzStBankkonten.UseVisualStyleBackColor = True
        '
        'RadioAnzStEigentuemerKurz
        '
        Me.RadioAnzStEigentuemerKurz.Location = New System.Drawing.Point(255, 147)
        Me.RadioAnzStEigentuemerKurz.Name = "RadioAnzStEigentuemerKurz"
        Me.RadioAnzStEigentuemerKurz.Size = New System.Drawing.Size(267, 25)
        Me.RadioAnzStEigentuemerKurz.TabIndex = 11
        Me.RadioAnzStEigentuemerKurz.TabStop = True
        Me.RadioAnzStEigentuemerKurz.Text = "Woh.-Eigentümerliste (Kurzform)"
        Me.RadioAnzStEigentuemerKurz.UseVisualStyleBackColor = True
        '
        'RadioAnzStEigentuemerLang
        '
        Me.RadioAnzStEigentuemerLang.Location = New System.Drawing.Point(245, 120)
        Me.RadioAnzStEigentuemerLang.Name = "RadioAnzStEigentuemerLang"
        Me.RadioAnzStEigentuemerLang.Size = New System.Drawing.Size(268, 21)
        Me.RadioAnzStEigentuemerLang.TabIndex = 10
        Me.RadioAnzStEigentuemerLang.TabStop = True
        Me.RadioAnzStEigentuemerLang.Text = "Woh.-Eigentümerliste (Langform)"
        Me.RadioAnzStEigentuemerLang.UseVisualStyleBackColor = True
        '
        'RadioAnzStAnwesenheitLang
        '
        Me.RadioAnzStAnwesenheitLang.Location = New System.Drawing.Point(6, 147)
        Me.RadioAnzStAnwesenheitLang.Name = "RadioAnzStAnwesenheitLang"
        Me.RadioAnzStAnwesenheitLang.Size = New System.Drawing.Size(243, 21)
        Me.RadioAnzStAnwesenheitLang.TabIndex = 9
        Me.RadioAnzStAnwesenheitLang.TabStop = True
        Me.RadioAnzStAnwesenheitLang.Text = "Anwesenheitsliste (Langform)"
        Me.RadioAnzStAnwesenheitLang.UseVisualStyleBackColor = True
        '
        'RadioAnzStAnwesenheitKurz
        '
        Me.RadioAnzStAnwesenheitKurz.Location = New System.Drawing.Point(6, 120)
        Me.RadioAnzStAnwesenheitKurz.Name = "RadioAnzStAnwesenheitKurz"
        Me.RadioAnzStAnwesenheitKurz.Size = New System.Drawing.Size(243, 21)
        Me.RadioAnzStAnwesenheitKurz.TabIndex = 8
        Me.RadioAnzStAnwesenheitKurz.TabStop = True
        Me.RadioAnzStAnwesenheitKurz.Text = "Anwesenheitsliste (Kurzform)"
        Me.RadioAnzStAnwesenheitKurz.UseVisualStyleBackColor = True
        '
        'RadioAnzStLeerstand
        '
        Me.RadioAnzStLeerstand.Location = New System.Drawing.Point(18, 50)
        Me.RadioAnzStLeerstand.Name = "RadioAnzStLeerstand"
        Me.RadioAnzStLeerstand.Size = New System.Drawing.Size(231, 22)
        Me.RadioAnzStLeerstand.TabIndex = 2
        Me.RadioAnzStLeerstand.TabStop = True
        Me.RadioAnzStLeerstand.Text = "Leerstände aller Mietwohnungen"
        Me.RadioAnzStLeerstand.UseVisualStyleBackColor = True
        '
        'RadioAnzStAlleObj
        '
        Me.RadioAnzStAlleObj.Location = New System.Drawing.Point(17, 24)
        Me.RadioAnzStAlleObj.Name = "RadioAnzStAlleObj"
        Me.RadioAnzStAlleObj.Size = New System.Drawing.Size(197, 24)
        Me.RadioAnzStAlleObj.TabIndex = 29
        Me.RadioAnzStAlleObj.TabStop = True
        Me.RadioAnzStAlleObj.Text = "Kurzliste aller Häuser"
        Me.RadioAnzStAlleObj.UseVisualStyleBackColor = True
        '
        'RadioAnzStMieterStaMieten
        '
        Me.RadioAnzStMieterStaMieten.Location = New System.Drawing.Point(255, 37)
        Me.RadioAnzStMieterStaMieten.Name = "RadioAnzStMieterStaMieten"
        Me.RadioAnzStMieterStaMieten.Size = New System.Drawing.Size(203, 22)
        Me.RadioAnzStMieterStaMieten.TabIndex = 7
        Me.RadioAnzStMieterStaMieten.TabStop = True
        Me.RadioAnzStMieterStaMieten.Text = "Mieterliste Staffelmieten"
        Me.RadioAnzStMieterStaMieten.UseVisualStyleBackColor = True
        '
        'RadioAnzStMieterAkt
        '
        Me.RadioAnzStMieterAkt.Location = New System.Drawing.Point(261, 65)
        Me.RadioAnzStMieterAkt.Name = "RadioAnzStMieterAkt"
        Me.RadioAnzStMieterAkt.Size = New System.Drawing.Size(261, 22)
        Me.RadioAnzStMieterAkt.TabIndex = 4
        Me.RadioAnzStMieterAkt.TabStop = True
        Me.RadioAnzStMieterAkt.Text = "Mieterliste, aktuelle Mieter"
        Me.RadioAnzStMieterAkt.UseVisualStyleBackColor = True
        '
        'RadioAnzStMieterBetr
        '
        Me.RadioAnzStMieterBetr.Location = New System.Drawing.Point(255, 12)
        Me.RadioAnzStMieterBetr.Name = "RadioAnzStMieterBetr"
        Me.RadioAnzStMieterBetr.Size = New System.Drawing.Size(166, 22)
        Me.RadioAnzStMieterBetr.TabIndex = 6
        Me.RadioAnzStMieterBetr.TabStop = True
        Me.RadioAnzStMieterBetr.Text = "Mieterliste Beträge"
        Me.RadioAnzStMieterBetr.UseVisualStyleBackColor = True
        '
        'ButtonAnzStEigentuemerAnzNeu
        '
        Me.ButtonAnzStEigentuemerAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonAnzStEigentuemerAnzNeu.Location = New System.Drawing.Point(286, 265)
        Me.ButtonAnzStEigentuemerAnzNeu.Name = "ButtonAnzStEigentuemerAnzNeu"
        Me.ButtonAnzStEigentuemerAnzNeu.Size = New System.Drawing.Size(112, 23)
        Me.ButtonAnzStEigentuemerAnzNeu.TabIndex = 60
        Me.ButtonAnzStEigentuemerAnzNeu.Text = "Anzeige neu"
        Me.ButtonAnzStEigentuemerAnzNeu.UseVisualStyleBackColor = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PAnzSt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(929, 472)
        Me.Controls.Add(Me.ButtonAnzStEigentuemerAnzNeu)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxEigentuemerGA15)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.TxtAnzStAnwesenheitOrtDatum)
        Me.Controls.Add(Me.LblAnzStUeb1)
        Me.Controls.Add(Me.LblAnzStAnwesenheitOrtDatum)
        Me.Controls.Add(Me.LblAnzStUeb2)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(102, 164)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PAnzSt"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAnzSt  Stammdaten anzeigen / drucken"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxEigentuemerGA15.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
