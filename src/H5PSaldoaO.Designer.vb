Partial Class H5PSaldoaO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PSaldoaO))
        Me.GroupSaldoaOAVM = New System.Windows.Forms.GroupBox
        Me.ButtonSaldoaONurMonatAnzNeu = New System.Windows.Forms.Button
        Me.ButtonSaldoaONurVortraegeAnzNeu = New System.Windows.Forms.Button
        Me.ButtonSaldoaOAlleAnzNeu = New System.Windows.Forms.Button
        Me.LblSaldoaONurMonatHilfe = New System.Windows.Forms.Label
        Me.LblSaldoaONurVortraegeBisHilfe = New System.Windows.Forms.Label
        Me.LblSaldoaOAlleHilfe = New System.Windows.Forms.Label
        Me.DTPSaldoaONurMonat = New System.Windows.Forms.DateTimePicker
        Me.DTPSaldoaONurVortraegeBis = New System.Windows.Forms.DateTimePicker
        Me.DTPSaldoaOAlleBis = New System.Windows.Forms.DateTimePicker
        Me.RadioSaldoaONurMonat = New System.Windows.Forms.RadioButton
        Me.RadioSaldoaONurVortraegeBis = New System.Windows.Forms.RadioButton
        Me.RadioSaldoaOAlleBis = New System.Windows.Forms.RadioButton
        Me.PanelSaldoaOAM = New System.Windows.Forms.Panel
        Me.RadioSaldoaONurMinEht = New System.Windows.Forms.RadioButton
        Me.RadioSaldoaOAlleEht = New System.Windows.Forms.RadioButton
        Me.LblSaldoaOUeb1 = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuSaldoaODruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSaldoaOEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ListViewAnzeige = New System.Windows.Forms.ListView
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.LblListViewAnzeigeHilfe = New System.Windows.Forms.Label
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupSaldoaOAVM.SuspendLayout()
        Me.PanelSaldoaOAM.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSaldoaOAVM
        '
        Me.GroupSaldoaOAVM.BackColor = System.Drawing.Color.White
        Me.GroupSaldoaOAVM.Controls.Add(Me.ButtonSaldoaONurMonatAnzNeu)
        Me.GroupSaldoaOAVM.Controls.Add(Me.ButtonSaldoaONurVortraegeAnzNeu)
        Me.GroupSaldoaOAVM.Controls.Add(Me.ButtonSaldoaOAlleAnzNeu)
        Me.GroupSaldoaOAVM.Controls.Add(Me.LblSaldoaONurMonatHilfe)
        Me.GroupSaldoaOAVM.Controls.Add(Me.LblSaldoaONurVortraegeBisHilfe)
        Me.GroupSaldoaOAVM.Controls.Add(Me.LblSaldoaOAlleHilfe)
        Me.GroupSaldoaOAVM.Controls.Add(Me.DTPSaldoaONurMonat)
        Me.GroupSaldoaOAVM.Controls.Add(Me.DTPSaldoaONurVortraegeBis)
        Me.GroupSaldoaOAVM.Controls.Add(Me.DTPSaldoaOAlleBis)
        Me.GroupSaldoaOAVM.Controls.Add(Me.RadioSaldoaONurMonat)
        Me.GroupSaldoaOAVM.Controls.Add(Me.RadioSaldoaONurVortraegeBis)
        Me.GroupSaldoaOAVM.Controls.Add(Me.RadioSaldoaOAlleBis)
        Me.GroupSaldoaOAVM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupSaldoaOAVM.Location = New System.Drawing.Point(6, 104)
        Me.GroupSaldoaOAVM.Name = "GroupSaldoaOAVM"
        Me.GroupSaldoaOAVM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupSaldoaOAVM.Size = New System.Drawing.Size(917, 111)
        Me.GroupSaldoaOAVM.TabIndex = 6
        Me.GroupSaldoaOAVM.TabStop = False
        Me.GroupSaldoaOAVM.Text = "Hier bestimmen Sie den Umfang der Saldenliste. Markieren Sie eine der folgenden Z" & _
            "eilen."
        '
        'ButtonSaldoaONurMonatAnzNeu
        '
        Me.ButtonSaldoaONurMonatAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonSaldoaONurMonatAnzNeu.Location = New System.Drawing.Point(749, 85)
        Me.ButtonSaldoaONurMonatAnzNeu.Name = "ButtonSaldoaONurMonatAnzNeu"
        Me.ButtonSaldoaONurMonatAnzNeu.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSaldoaONurMonatAnzNeu.TabIndex = 8
        Me.ButtonSaldoaONurMonatAnzNeu.Text = "Anz neu"
        Me.ButtonSaldoaONurMonatAnzNeu.UseVisualStyleBackColor = False
        '
        'ButtonSaldoaONurVortraegeAnzNeu
        '
        Me.ButtonSaldoaONurVortraegeAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonSaldoaONurVortraegeAnzNeu.Location = New System.Drawing.Point(749, 52)
        Me.ButtonSaldoaONurVortraegeAnzNeu.Name = "ButtonSaldoaONurVortraegeAnzNeu"
        Me.ButtonSaldoaONurVortraegeAnzNeu.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSaldoaONurVortraegeAnzNeu.TabIndex = 5
        Me.ButtonSaldoaONurVortraegeAnzNeu.Text = "Anz neu"
        Me.ButtonSaldoaONurVortraegeAnzNeu.UseVisualStyleBackColor = False
        '
        'ButtonSaldoaOAlleAnzNeu
        '
        Me.ButtonSaldoaOAlleAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonSaldoaOAlleAnzNeu.Location = New System.Drawing.Point(749, 26)
        Me.ButtonSaldoaOAlleAnzNeu.Name = "ButtonSaldoaOAlleAnzNeu"
        Me.ButtonSaldoaOAlleAnzNeu.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSaldoaOAlleAnzNeu.TabIndex = 2
        Me.ButtonSaldoaOAlleAnzNeu.Text = "Anz Neu"
        Me.ButtonSaldoaOAlleAnzNeu.UseVisualStyleBackColor = False
        '
        'LblSaldoaONurMonatHilfe
        '
        Me.LblSaldoaONurMonatHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldoaONurMonatHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldoaONurMonatHilfe.Location = New System.Drawing.Point(854, 85)
        Me.LblSaldoaONurMonatHilfe.Name = "LblSaldoaONurMonatHilfe"
        Me.LblSaldoaONurMonatHilfe.Size = New System.Drawing.Size(39, 24)
        Me.LblSaldoaONurMonatHilfe.TabIndex = 13
        Me.LblSaldoaONurMonatHilfe.Text = "?"
        Me.LblSaldoaONurMonatHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldoaONurVortraegeBisHilfe
        '
        Me.LblSaldoaONurVortraegeBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldoaONurVortraegeBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldoaONurVortraegeBisHilfe.Location = New System.Drawing.Point(854, 52)
        Me.LblSaldoaONurVortraegeBisHilfe.Name = "LblSaldoaONurVortraegeBisHilfe"
        Me.LblSaldoaONurVortraegeBisHilfe.Size = New System.Drawing.Size(39, 25)
        Me.LblSaldoaONurVortraegeBisHilfe.TabIndex = 12
        Me.LblSaldoaONurVortraegeBisHilfe.Text = "?"
        Me.LblSaldoaONurVortraegeBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldoaOAlleHilfe
        '
        Me.LblSaldoaOAlleHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldoaOAlleHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldoaOAlleHilfe.Location = New System.Drawing.Point(851, 25)
        Me.LblSaldoaOAlleHilfe.Name = "LblSaldoaOAlleHilfe"
        Me.LblSaldoaOAlleHilfe.Size = New System.Drawing.Size(39, 19)
        Me.LblSaldoaOAlleHilfe.TabIndex = 11
        Me.LblSaldoaOAlleHilfe.Text = "?"
        Me.LblSaldoaOAlleHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPSaldoaONurMonat
        '
        Me.DTPSaldoaONurMonat.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldoaONurMonat.Location = New System.Drawing.Point(619, 82)
        Me.DTPSaldoaONurMonat.Name = "DTPSaldoaONurMonat"
        Me.DTPSaldoaONurMonat.Size = New System.Drawing.Size(123, 27)
        Me.DTPSaldoaONurMonat.TabIndex = 7
        '
        'DTPSaldoaONurVortraegeBis
        '
        Me.DTPSaldoaONurVortraegeBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldoaONurVortraegeBis.Location = New System.Drawing.Point(619, 52)
        Me.DTPSaldoaONurVortraegeBis.Name = "DTPSaldoaONurVortraegeBis"
        Me.DTPSaldoaONurVortraegeBis.Size = New System.Drawing.Size(123, 27)
        Me.DTPSaldoaONurVortraegeBis.TabIndex = 4
        '
        'DTPSaldoaOAlleBis
        '
        Me.DTPSaldoaOAlleBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldoaOAlleBis.Location = New System.Drawing.Point(619, 23)
        Me.DTPSaldoaOAlleBis.Name = "DTPSaldoaOAlleBis"
        Me.DTPSaldoaOAlleBis.Size = New System.Drawing.Size(123, 27)
        Me.DTPSaldoaOAlleBis.TabIndex = 1
        '
        'RadioSaldoaONurMonat
        '
        Me.RadioSaldoaONurMonat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldoaONurMonat.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldoaONurMonat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldoaONurMonat.Location = New System.Drawing.Point(6, 78)
        Me.RadioSaldoaONurMonat.Name = "RadioSaldoaONurMonat"
        Me.RadioSaldoaONurMonat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldoaONurMonat.Size = New System.Drawing.Size(601, 22)
        Me.RadioSaldoaONurMonat.TabIndex = 6
        Me.RadioSaldoaONurMonat.Text = "Saldenliste für Buchungen (ohne Vorträge) nur Abrechnungsmonat "
        Me.RadioSaldoaONurMonat.UseVisualStyleBackColor = False
        '
        'RadioSaldoaONurVortraegeBis
        '
        Me.RadioSaldoaONurVortraegeBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldoaONurVortraegeBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldoaONurVortraegeBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldoaONurVortraegeBis.Location = New System.Drawing.Point(9, 49)
        Me.RadioSaldoaONurVortraegeBis.Name = "RadioSaldoaONurVortraegeBis"
        Me.RadioSaldoaONurVortraegeBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldoaONurVortraegeBis.Size = New System.Drawing.Size(534, 26)
        Me.RadioSaldoaONurVortraegeBis.TabIndex = 3
        Me.RadioSaldoaONurVortraegeBis.Text = "Saldenliste für Buchungen (nur Vorträge) bis Abrechnungsmonat "
        Me.RadioSaldoaONurVortraegeBis.UseVisualStyleBackColor = False
        '
        'RadioSaldoaOAlleBis
        '
        Me.RadioSaldoaOAlleBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldoaOAlleBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldoaOAlleBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldoaOAlleBis.Location = New System.Drawing.Point(9, 21)
        Me.RadioSaldoaOAlleBis.Name = "RadioSaldoaOAlleBis"
        Me.RadioSaldoaOAlleBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldoaOAlleBis.Size = New System.Drawing.Size(503, 22)
        Me.RadioSaldoaOAlleBis.TabIndex = 0
        Me.RadioSaldoaOAlleBis.Text = "Saldenliste für alle Buchungen bis Abrechnungsmonat "
        Me.RadioSaldoaOAlleBis.UseVisualStyleBackColor = False
        '
        'PanelSaldoaOAM
        '
        Me.PanelSaldoaOAM.AutoScroll = True
        Me.PanelSaldoaOAM.BackColor = System.Drawing.Color.White
        Me.PanelSaldoaOAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSaldoaOAM.Controls.Add(Me.RadioSaldoaONurMinEht)
        Me.PanelSaldoaOAM.Controls.Add(Me.RadioSaldoaOAlleEht)
        Me.PanelSaldoaOAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelSaldoaOAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PanelSaldoaOAM.Location = New System.Drawing.Point(15, 232)
        Me.PanelSaldoaOAM.Name = "PanelSaldoaOAM"
        Me.PanelSaldoaOAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelSaldoaOAM.Size = New System.Drawing.Size(739, 41)
        Me.PanelSaldoaOAM.TabIndex = 10
        Me.PanelSaldoaOAM.TabStop = True
        '
        'RadioSaldoaONurMinEht
        '
        Me.RadioSaldoaONurMinEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldoaONurMinEht.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldoaONurMinEht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldoaONurMinEht.Location = New System.Drawing.Point(360, 5)
        Me.RadioSaldoaONurMinEht.Name = "RadioSaldoaONurMinEht"
        Me.RadioSaldoaONurMinEht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldoaONurMinEht.Size = New System.Drawing.Size(242, 29)
        Me.RadioSaldoaONurMinEht.TabIndex = 11
        Me.RadioSaldoaONurMinEht.Text = "nur Minus-Salden anzeigen"
        Me.RadioSaldoaONurMinEht.UseVisualStyleBackColor = False
        '
        'RadioSaldoaOAlleEht
        '
        Me.RadioSaldoaOAlleEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldoaOAlleEht.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldoaOAlleEht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldoaOAlleEht.Location = New System.Drawing.Point(7, 10)
        Me.RadioSaldoaOAlleEht.Name = "RadioSaldoaOAlleEht"
        Me.RadioSaldoaOAlleEht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldoaOAlleEht.Size = New System.Drawing.Size(197, 21)
        Me.RadioSaldoaOAlleEht.TabIndex = 9
        Me.RadioSaldoaOAlleEht.Text = "alle Salden anzeigen "
        Me.RadioSaldoaOAlleEht.UseVisualStyleBackColor = False
        '
        'LblSaldoaOUeb1
        '
        Me.LblSaldoaOUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSaldoaOUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSaldoaOUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblSaldoaOUeb1.Location = New System.Drawing.Point(6, 59)
        Me.LblSaldoaOUeb1.Name = "LblSaldoaOUeb1"
        Me.LblSaldoaOUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSaldoaOUeb1.Size = New System.Drawing.Size(854, 24)
        Me.LblSaldoaOUeb1.TabIndex = 12
        Me.LblSaldoaOUeb1.Text = "LblSaldoaOUeb1"
        Me.LblSaldoaOUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSaldoaODruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuSaldoaOEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(930, 30)
        Me.MenuStrip2.TabIndex = 13
        '
        'MnuSaldoaODruStart
        '
        Me.MnuSaldoaODruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuSaldoaODruStart.Name = "MnuSaldoaODruStart"
        Me.MnuSaldoaODruStart.Size = New System.Drawing.Size(73, 26)
        Me.MnuSaldoaODruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(183, 6)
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
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(237, 26)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(238, 26)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Wohnung anzeigen"
        '
        'MnuSaldoaOEnde
        '
        Me.MnuSaldoaOEnde.Name = "MnuSaldoaOEnde"
        Me.MnuSaldoaOEnde.Size = New System.Drawing.Size(54, 26)
        Me.MnuSaldoaOEnde.Text = "Ende"
        '
        'PageSetupDialog1
        '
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
        Me.PrintPreviewDialog1.Icon = CType(ComponentResourceManager.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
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
        Me.MenuStrip1.Size = New System.Drawing.Size(899, 30)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 26)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator15, Me.MnuBuchSollO, Me.ToolStripSeparator14, Me.MnuBuchSollm, Me.ToolStripSeparator13, Me.MnuBuchSollKaut, Me.ToolStripSeparator40, Me.MnuBuchZahl, Me.ToolStripSeparator12, Me.MnuBuchLoe, Me.ToolStripSeparator16, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 26)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator26, Me.MnuAusEinzE, Me.ToolStripSeparator3, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator11, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 26)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator31, Me.MnuAbrAbr, Me.ToolStripSeparator30, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 26)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator35, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 26)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator6, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 26)
        Me.MnuAnsicht.Text = "Ansicht"
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(15, 288)
        Me.ListViewAnzeige.MultiSelect = False
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(734, 77)
        Me.ListViewAnzeige.TabIndex = 13
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(775, 288)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(121, 35)
        Me.ListViewEhtNr.TabIndex = 21
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'LblListViewAnzeigeHilfe
        '
        Me.LblListViewAnzeigeHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeHilfe.Location = New System.Drawing.Point(697, 288)
        Me.LblListViewAnzeigeHilfe.Name = "LblListViewAnzeigeHilfe"
        Me.LblListViewAnzeigeHilfe.Size = New System.Drawing.Size(51, 18)
        Me.LblListViewAnzeigeHilfe.TabIndex = 22
        Me.LblListViewAnzeigeHilfe.Text = "?"
        Me.LblListViewAnzeigeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PSaldoaO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(962, 525)
        Me.Controls.Add(Me.LblListViewAnzeigeHilfe)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.GroupSaldoaOAVM)
        Me.Controls.Add(Me.LblSaldoaOUeb1)
        Me.Controls.Add(Me.PanelSaldoaOAM)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(169, 210)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PSaldoaO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSaldoaO  Saldenliste alle Häuser"
        Me.GroupSaldoaOAVM.ResumeLayout(False)
        Me.PanelSaldoaOAM.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
