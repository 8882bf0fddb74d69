Partial Friend Class H5PKonto
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PKonto))
        Me.GroupKontoAVM = New System.Windows.Forms.GroupBox()
        Me.ButtonKontoNurMonatAnzNeu = New System.Windows.Forms.Button()
        Me.ButtonKontoNurVortraegeAnzNeu = New System.Windows.Forms.Button()
        Me.ButtonKontoAlleAnzNeu = New System.Windows.Forms.Button()
        Me.LblKontoNurMonatAnzNeuHilfe = New System.Windows.Forms.Label()
        Me.LblKontoNurVortraegeAnzNeuHilfe = New System.Windows.Forms.Label()
        Me.LblKontoAlleAnzNeuHilfe = New System.Windows.Forms.Label()
        Me.DTPKontoNurMonat = New System.Windows.Forms.DateTimePicker()
        Me.DTPKontoNurVortraegeBis = New System.Windows.Forms.DateTimePicker()
        Me.DTPKontoNurVortraegeVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPKontoAlleBis = New System.Windows.Forms.DateTimePicker()
        Me.DTPKontoAlleVon = New System.Windows.Forms.DateTimePicker()
        Me.RadioKontoNurMonat = New System.Windows.Forms.RadioButton()
        Me.RadioKontoNurVortraegeVon = New System.Windows.Forms.RadioButton()
        Me.RadioKontoAlleVon = New System.Windows.Forms.RadioButton()
        Me.LblKontoNurVortraegeBis = New System.Windows.Forms.Label()
        Me.LblKontoAlleBis = New System.Windows.Forms.Label()
        Me.LblKontoUeb1 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuKontoLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuKontoDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuKontoEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupKontoAVM.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupKontoAVM
        '
        Me.GroupKontoAVM.BackColor = System.Drawing.Color.White
        Me.GroupKontoAVM.Controls.Add(Me.ButtonKontoNurMonatAnzNeu)
        Me.GroupKontoAVM.Controls.Add(Me.ButtonKontoNurVortraegeAnzNeu)
        Me.GroupKontoAVM.Controls.Add(Me.ButtonKontoAlleAnzNeu)
        Me.GroupKontoAVM.Controls.Add(Me.LblKontoNurMonatAnzNeuHilfe)
        Me.GroupKontoAVM.Controls.Add(Me.LblKontoNurVortraegeAnzNeuHilfe)
        Me.GroupKontoAVM.Controls.Add(Me.LblKontoAlleAnzNeuHilfe)
        Me.GroupKontoAVM.Controls.Add(Me.DTPKontoNurMonat)
        Me.GroupKontoAVM.Controls.Add(Me.DTPKontoNurVortraegeBis)
        Me.GroupKontoAVM.Controls.Add(Me.DTPKontoNurVortraegeVon)
        Me.GroupKontoAVM.Controls.Add(Me.DTPKontoAlleBis)
        Me.GroupKontoAVM.Controls.Add(Me.DTPKontoAlleVon)
        Me.GroupKontoAVM.Controls.Add(Me.RadioKontoNurMonat)
        Me.GroupKontoAVM.Controls.Add(Me.RadioKontoNurVortraegeVon)
        Me.GroupKontoAVM.Controls.Add(Me.RadioKontoAlleVon)
        Me.GroupKontoAVM.Controls.Add(Me.LblKontoNurVortraegeBis)
        Me.GroupKontoAVM.Controls.Add(Me.LblKontoAlleBis)
        Me.GroupKontoAVM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupKontoAVM.ForeColor = System.Drawing.Color.Black
        Me.GroupKontoAVM.Location = New System.Drawing.Point(12, 145)
        Me.GroupKontoAVM.Name = "GroupKontoAVM"
        Me.GroupKontoAVM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupKontoAVM.Size = New System.Drawing.Size(900, 108)
        Me.GroupKontoAVM.TabIndex = 2
        Me.GroupKontoAVM.TabStop = False
        Me.GroupKontoAVM.Text = "Hier bestimmen Sie den Umfang des Kontoauszuges. Markieren Sie eine der folgenden" &
    " Zeilen."
        '
        'ButtonKontoNurMonatAnzNeu
        '
        Me.ButtonKontoNurMonatAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonKontoNurMonatAnzNeu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKontoNurMonatAnzNeu.Location = New System.Drawing.Point(761, 75)
        Me.ButtonKontoNurMonatAnzNeu.Name = "ButtonKontoNurMonatAnzNeu"
        Me.ButtonKontoNurMonatAnzNeu.Size = New System.Drawing.Size(88, 24)
        Me.ButtonKontoNurMonatAnzNeu.TabIndex = 12
        Me.ButtonKontoNurMonatAnzNeu.Text = "Anzeige neu"
        Me.ButtonKontoNurMonatAnzNeu.UseVisualStyleBackColor = False
        '
        'ButtonKontoNurVortraegeAnzNeu
        '
        Me.ButtonKontoNurVortraegeAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonKontoNurVortraegeAnzNeu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKontoNurVortraegeAnzNeu.Location = New System.Drawing.Point(761, 50)
        Me.ButtonKontoNurVortraegeAnzNeu.Name = "ButtonKontoNurVortraegeAnzNeu"
        Me.ButtonKontoNurVortraegeAnzNeu.Size = New System.Drawing.Size(88, 24)
        Me.ButtonKontoNurVortraegeAnzNeu.TabIndex = 9
        Me.ButtonKontoNurVortraegeAnzNeu.Text = "Anzeige neu"
        Me.ButtonKontoNurVortraegeAnzNeu.UseVisualStyleBackColor = False
        '
        'ButtonKontoAlleAnzNeu
        '
        Me.ButtonKontoAlleAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonKontoAlleAnzNeu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKontoAlleAnzNeu.ForeColor = System.Drawing.Color.Black
        Me.ButtonKontoAlleAnzNeu.Location = New System.Drawing.Point(761, 19)
        Me.ButtonKontoAlleAnzNeu.Name = "ButtonKontoAlleAnzNeu"
        Me.ButtonKontoAlleAnzNeu.Size = New System.Drawing.Size(88, 24)
        Me.ButtonKontoAlleAnzNeu.TabIndex = 5
        Me.ButtonKontoAlleAnzNeu.Text = "Anzeige neu"
        Me.ButtonKontoAlleAnzNeu.UseVisualStyleBackColor = False
        '
        'LblKontoNurMonatAnzNeuHilfe
        '
        Me.LblKontoNurMonatAnzNeuHilfe.BackColor = System.Drawing.Color.White
        Me.LblKontoNurMonatAnzNeuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKontoNurMonatAnzNeuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKontoNurMonatAnzNeuHilfe.Location = New System.Drawing.Point(855, 77)
        Me.LblKontoNurMonatAnzNeuHilfe.Name = "LblKontoNurMonatAnzNeuHilfe"
        Me.LblKontoNurMonatAnzNeuHilfe.Size = New System.Drawing.Size(39, 20)
        Me.LblKontoNurMonatAnzNeuHilfe.TabIndex = 21
        Me.LblKontoNurMonatAnzNeuHilfe.Text = "?"
        Me.LblKontoNurMonatAnzNeuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKontoNurVortraegeAnzNeuHilfe
        '
        Me.LblKontoNurVortraegeAnzNeuHilfe.BackColor = System.Drawing.Color.White
        Me.LblKontoNurVortraegeAnzNeuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKontoNurVortraegeAnzNeuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKontoNurVortraegeAnzNeuHilfe.Location = New System.Drawing.Point(855, 50)
        Me.LblKontoNurVortraegeAnzNeuHilfe.Name = "LblKontoNurVortraegeAnzNeuHilfe"
        Me.LblKontoNurVortraegeAnzNeuHilfe.Size = New System.Drawing.Size(39, 20)
        Me.LblKontoNurVortraegeAnzNeuHilfe.TabIndex = 19
        Me.LblKontoNurVortraegeAnzNeuHilfe.Text = "?"
        Me.LblKontoNurVortraegeAnzNeuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKontoAlleAnzNeuHilfe
        '
        Me.LblKontoAlleAnzNeuHilfe.BackColor = System.Drawing.Color.White
        Me.LblKontoAlleAnzNeuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKontoAlleAnzNeuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKontoAlleAnzNeuHilfe.Location = New System.Drawing.Point(855, 20)
        Me.LblKontoAlleAnzNeuHilfe.Name = "LblKontoAlleAnzNeuHilfe"
        Me.LblKontoAlleAnzNeuHilfe.Size = New System.Drawing.Size(39, 19)
        Me.LblKontoAlleAnzNeuHilfe.TabIndex = 18
        Me.LblKontoAlleAnzNeuHilfe.Text = "?"
        Me.LblKontoAlleAnzNeuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPKontoNurMonat
        '
        Me.DTPKontoNurMonat.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPKontoNurMonat.Location = New System.Drawing.Point(655, 73)
        Me.DTPKontoNurMonat.Name = "DTPKontoNurMonat"
        Me.DTPKontoNurMonat.Size = New System.Drawing.Size(99, 23)
        Me.DTPKontoNurMonat.TabIndex = 11
        '
        'DTPKontoNurVortraegeBis
        '
        Me.DTPKontoNurVortraegeBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPKontoNurVortraegeBis.Location = New System.Drawing.Point(663, 44)
        Me.DTPKontoNurVortraegeBis.Name = "DTPKontoNurVortraegeBis"
        Me.DTPKontoNurVortraegeBis.Size = New System.Drawing.Size(95, 23)
        Me.DTPKontoNurVortraegeBis.TabIndex = 8
        '
        'DTPKontoNurVortraegeVon
        '
        Me.DTPKontoNurVortraegeVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPKontoNurVortraegeVon.Location = New System.Drawing.Point(525, 44)
        Me.DTPKontoNurVortraegeVon.Name = "DTPKontoNurVortraegeVon"
        Me.DTPKontoNurVortraegeVon.Size = New System.Drawing.Size(97, 23)
        Me.DTPKontoNurVortraegeVon.TabIndex = 7
        '
        'DTPKontoAlleBis
        '
        Me.DTPKontoAlleBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPKontoAlleBis.Location = New System.Drawing.Point(659, 17)
        Me.DTPKontoAlleBis.Name = "DTPKontoAlleBis"
        Me.DTPKontoAlleBis.Size = New System.Drawing.Size(95, 23)
        Me.DTPKontoAlleBis.TabIndex = 4
        '
        'DTPKontoAlleVon
        '
        Me.DTPKontoAlleVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPKontoAlleVon.Location = New System.Drawing.Point(515, 17)
        Me.DTPKontoAlleVon.Name = "DTPKontoAlleVon"
        Me.DTPKontoAlleVon.Size = New System.Drawing.Size(97, 23)
        Me.DTPKontoAlleVon.TabIndex = 3
        '
        'RadioKontoNurMonat
        '
        Me.RadioKontoNurMonat.AutoSize = True
        Me.RadioKontoNurMonat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioKontoNurMonat.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioKontoNurMonat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioKontoNurMonat.Location = New System.Drawing.Point(3, 72)
        Me.RadioKontoNurMonat.Name = "RadioKontoNurMonat"
        Me.RadioKontoNurMonat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioKontoNurMonat.Size = New System.Drawing.Size(516, 20)
        Me.RadioKontoNurMonat.TabIndex = 10
        Me.RadioKontoNurMonat.Text = "Kontoauszug für Buchungen (ohne Vorträge) nur Abrechnungsmonat "
        Me.RadioKontoNurMonat.UseVisualStyleBackColor = False
        '
        'RadioKontoNurVortraegeVon
        '
        Me.RadioKontoNurVortraegeVon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioKontoNurVortraegeVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioKontoNurVortraegeVon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioKontoNurVortraegeVon.Location = New System.Drawing.Point(6, 47)
        Me.RadioKontoNurVortraegeVon.Name = "RadioKontoNurVortraegeVon"
        Me.RadioKontoNurVortraegeVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioKontoNurVortraegeVon.Size = New System.Drawing.Size(544, 20)
        Me.RadioKontoNurVortraegeVon.TabIndex = 5
        Me.RadioKontoNurVortraegeVon.Text = "Kontoauszug für Buchungen (nur Vorträge) der Abrechnungsmonate von "
        Me.RadioKontoNurVortraegeVon.UseVisualStyleBackColor = False
        '
        'RadioKontoAlleVon
        '
        Me.RadioKontoAlleVon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioKontoAlleVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioKontoAlleVon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioKontoAlleVon.Location = New System.Drawing.Point(6, 21)
        Me.RadioKontoAlleVon.Name = "RadioKontoAlleVon"
        Me.RadioKontoAlleVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioKontoAlleVon.Size = New System.Drawing.Size(471, 20)
        Me.RadioKontoAlleVon.TabIndex = 2
        Me.RadioKontoAlleVon.Text = "Kontoauszug für alle Buchungen der Abrechnungsmonate von "
        Me.RadioKontoAlleVon.UseVisualStyleBackColor = False
        '
        'LblKontoNurVortraegeBis
        '
        Me.LblKontoNurVortraegeBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblKontoNurVortraegeBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKontoNurVortraegeBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblKontoNurVortraegeBis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblKontoNurVortraegeBis.Location = New System.Drawing.Point(618, 44)
        Me.LblKontoNurVortraegeBis.Name = "LblKontoNurVortraegeBis"
        Me.LblKontoNurVortraegeBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblKontoNurVortraegeBis.Size = New System.Drawing.Size(39, 20)
        Me.LblKontoNurVortraegeBis.TabIndex = 6
        Me.LblKontoNurVortraegeBis.Text = "bis "
        Me.LblKontoNurVortraegeBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKontoAlleBis
        '
        Me.LblKontoAlleBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblKontoAlleBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKontoAlleBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblKontoAlleBis.ForeColor = System.Drawing.Color.Black
        Me.LblKontoAlleBis.Location = New System.Drawing.Point(618, 22)
        Me.LblKontoAlleBis.Name = "LblKontoAlleBis"
        Me.LblKontoAlleBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblKontoAlleBis.Size = New System.Drawing.Size(38, 20)
        Me.LblKontoAlleBis.TabIndex = 16
        Me.LblKontoAlleBis.Text = "bis "
        Me.LblKontoAlleBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblKontoUeb1
        '
        Me.LblKontoUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblKontoUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblKontoUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblKontoUeb1.Location = New System.Drawing.Point(13, 76)
        Me.LblKontoUeb1.Name = "LblKontoUeb1"
        Me.LblKontoUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblKontoUeb1.Size = New System.Drawing.Size(708, 22)
        Me.LblKontoUeb1.TabIndex = 18
        Me.LblKontoUeb1.Text = "LblKontoUeb1"
        Me.LblKontoUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuKontoLoe, Me.MnuKontoDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuKontoEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(946, 30)
        Me.MenuStrip2.TabIndex = 19
        '
        'MnuKontoLoe
        '
        Me.MnuKontoLoe.Name = "MnuKontoLoe"
        Me.MnuKontoLoe.Size = New System.Drawing.Size(215, 26)
        Me.MnuKontoLoe.Text = "markierte Buchungen löschen"
        '
        'MnuKontoDruStart
        '
        Me.MnuKontoDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator39, Me.Druckerschrift, Me.ToolStripSeparator38, Me.Druckvorschau1, Me.ToolStripSeparator40, Me.Drucken1, Me.ToolStripSeparator36, Me.DruckenA})
        Me.MnuKontoDruStart.Name = "MnuKontoDruStart"
        Me.MnuKontoDruStart.Size = New System.Drawing.Size(171, 26)
        Me.MnuKontoDruStart.Text = "Kontoauszüge drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(396, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(393, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(396, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(393, 6)
        '
        'Druckvorschau1
        '
        Me.Druckvorschau1.Name = "Druckvorschau1"
        Me.Druckvorschau1.Size = New System.Drawing.Size(396, 26)
        Me.Druckvorschau1.Text = "Druckvorschau für den markierten Kontoauszug"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(393, 6)
        '
        'Drucken1
        '
        Me.Drucken1.Name = "Drucken1"
        Me.Drucken1.Size = New System.Drawing.Size(396, 26)
        Me.Drucken1.Text = "markierten Kontoauszug drucken"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(393, 6)
        '
        'DruckenA
        '
        Me.DruckenA.Name = "DruckenA"
        Me.DruckenA.Size = New System.Drawing.Size(396, 26)
        Me.DruckenA.Text = "alle Kontoauszüge drucken"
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
        'MnuKontoEnde
        '
        Me.MnuKontoEnde.Name = "MnuKontoEnde"
        Me.MnuKontoEnde.Size = New System.Drawing.Size(54, 26)
        Me.MnuKontoEnde.Text = "Ende"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(946, 30)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator41, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator12, Me.MnuBuchAltDatLoe})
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
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(213, 6)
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
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator6, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator11, Me.MnuAusVermo})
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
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
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator3, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(327, 6)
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
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(16, 103)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(297, 26)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(319, 103)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(368, 26)
        Me.ListViewEhtNr.TabIndex = 1
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(26, 269)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(705, 102)
        Me.ListViewAnzeige.TabIndex = 3
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PKonto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(946, 517)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.GroupKontoAVM)
        Me.Controls.Add(Me.LblKontoUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(117, 157)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PKonto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PKonto   Kontoauszüge der Mieter"
        Me.GroupKontoAVM.ResumeLayout(False)
        Me.GroupKontoAVM.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
