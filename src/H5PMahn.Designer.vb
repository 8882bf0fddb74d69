Partial Class H5PMahn
	Inherits System.Windows.Forms.Form
#Region "Windows-Formular-Designer-generierter Code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PMahn))
		Me.GroupMahnAVM = New System.Windows.Forms.GroupBox()
		Me.ButtonMahnNurMonatAnzNeu = New System.Windows.Forms.Button()
		Me.ButtonMahnNurVortraegeAnzNeu = New System.Windows.Forms.Button()
		Me.ButtonMahnAlleAnzNeu = New System.Windows.Forms.Button()
		Me.LblMahnNurMonatAnzNeuHilfe = New System.Windows.Forms.Label()
		Me.LblMahnNurVortraegeAnzNeuHilfe = New System.Windows.Forms.Label()
		Me.LblMahnAlleAnzNeuHilfe = New System.Windows.Forms.Label()
		Me.DTPMahnNurMonat = New System.Windows.Forms.DateTimePicker()
		Me.DTPMahnNurVortraegeBis = New System.Windows.Forms.DateTimePicker()
		Me.DTPMahnNurVortraegeVon = New System.Windows.Forms.DateTimePicker()
		Me.DTPMahnAlleBis = New System.Windows.Forms.DateTimePicker()
		Me.DTPMahnAlleVon = New System.Windows.Forms.DateTimePicker()
		Me.RadioMahnNurMonat = New System.Windows.Forms.RadioButton()
		Me.RadioMahnNurVortraegeVon = New System.Windows.Forms.RadioButton()
		Me.RadioMahnAlleVon = New System.Windows.Forms.RadioButton()
		Me.LblMahnNurVortraegeBis = New System.Windows.Forms.Label()
		Me.LblMahnAlleBis = New System.Windows.Forms.Label()
		Me.GroupMahnMahnUeb = New System.Windows.Forms.GroupBox()
		Me.TxtMahnMahnUeb = New System.Windows.Forms.TextBox()
		Me.GroupIhrAnsprechDruJN = New System.Windows.Forms.GroupBox()
		Me.TxtMahnIhrAnsprechZ3 = New System.Windows.Forms.TextBox()
		Me.TxtMahnIhrAnsprechZ2 = New System.Windows.Forms.TextBox()
		Me.TxtMahnIhrAnsprechZ1 = New System.Windows.Forms.TextBox()
		Me.RadioMahnIhrAnsprechDruN = New System.Windows.Forms.RadioButton()
		Me.RadioMahnIhrAnsprechDruJ = New System.Windows.Forms.RadioButton()
		Me.LblMahnIhrAnsprechDruJN = New System.Windows.Forms.Label()
		Me.TxtMahnZ5 = New System.Windows.Forms.TextBox()
		Me.TxtMahnZ3 = New System.Windows.Forms.TextBox()
		Me.TxtMahnZ2 = New System.Windows.Forms.TextBox()
		Me.TxtMahnZ1 = New System.Windows.Forms.TextBox()
		Me.TxtMahnZ4 = New System.Windows.Forms.TextBox()
		Me.CboMahnBanken = New System.Windows.Forms.ComboBox()
		Me.LblMahnZahlDat2 = New System.Windows.Forms.Label()
		Me.LblMahnZahlDat1 = New System.Windows.Forms.Label()
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
		Me.MnuMahnDruStart = New System.Windows.Forms.ToolStripMenuItem()
		Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
		Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
		Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
		Me.Drucken1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
		Me.DruckenA = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuMahnEnde = New System.Windows.Forms.ToolStripMenuItem()
		Me.DTPMahnZahlDat = New System.Windows.Forms.DateTimePicker()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
		Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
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
		Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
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
		Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
		Me.ListViewObjNr = New System.Windows.Forms.ListView()
		Me.ListViewAnzeige = New System.Windows.Forms.ListView()
		Me.ListViewEhtNr = New System.Windows.Forms.ListView()
		Me.ListViewKontoauszug = New System.Windows.Forms.ListView()
		Me.LblMahnUeb1 = New System.Windows.Forms.Label()
		Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
		Me.GroupMahnAVM.SuspendLayout()
		Me.GroupMahnMahnUeb.SuspendLayout()
		Me.GroupIhrAnsprechDruJN.SuspendLayout()
		Me.MenuStrip2.SuspendLayout()
		Me.MenuStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupMahnAVM
		'
		Me.GroupMahnAVM.BackColor = System.Drawing.Color.White
		Me.GroupMahnAVM.Controls.Add(Me.ButtonMahnNurMonatAnzNeu)
		Me.GroupMahnAVM.Controls.Add(Me.ButtonMahnNurVortraegeAnzNeu)
		Me.GroupMahnAVM.Controls.Add(Me.ButtonMahnAlleAnzNeu)
		Me.GroupMahnAVM.Controls.Add(Me.LblMahnNurMonatAnzNeuHilfe)
		Me.GroupMahnAVM.Controls.Add(Me.LblMahnNurVortraegeAnzNeuHilfe)
		Me.GroupMahnAVM.Controls.Add(Me.LblMahnAlleAnzNeuHilfe)
		Me.GroupMahnAVM.Controls.Add(Me.DTPMahnNurMonat)
		Me.GroupMahnAVM.Controls.Add(Me.DTPMahnNurVortraegeBis)
		Me.GroupMahnAVM.Controls.Add(Me.DTPMahnNurVortraegeVon)
		Me.GroupMahnAVM.Controls.Add(Me.DTPMahnAlleBis)
		Me.GroupMahnAVM.Controls.Add(Me.DTPMahnAlleVon)
		Me.GroupMahnAVM.Controls.Add(Me.RadioMahnNurMonat)
		Me.GroupMahnAVM.Controls.Add(Me.RadioMahnNurVortraegeVon)
		Me.GroupMahnAVM.Controls.Add(Me.RadioMahnAlleVon)
		Me.GroupMahnAVM.Controls.Add(Me.LblMahnNurVortraegeBis)
		Me.GroupMahnAVM.Controls.Add(Me.LblMahnAlleBis)
		Me.GroupMahnAVM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupMahnAVM.Location = New System.Drawing.Point(13, 111)
		Me.GroupMahnAVM.Name = "GroupMahnAVM"
		Me.GroupMahnAVM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupMahnAVM.Size = New System.Drawing.Size(932, 105)
		Me.GroupMahnAVM.TabIndex = 2
		Me.GroupMahnAVM.TabStop = False
		Me.GroupMahnAVM.Text = "Hier bestimmen Sie den Umfang der Mahnungen. Markieren Sie eine der folgenden Zeil" &
	"en."
		'
		'ButtonMahnNurMonatAnzNeu
		'
		Me.ButtonMahnNurMonatAnzNeu.BackColor = System.Drawing.Color.White
		Me.ButtonMahnNurMonatAnzNeu.Location = New System.Drawing.Point(756, 77)
		Me.ButtonMahnNurMonatAnzNeu.Name = "ButtonMahnNurMonatAnzNeu"
		Me.ButtonMahnNurMonatAnzNeu.Size = New System.Drawing.Size(103, 24)
		Me.ButtonMahnNurMonatAnzNeu.TabIndex = 11
		Me.ButtonMahnNurMonatAnzNeu.Text = "Anz Neu"
		Me.ButtonMahnNurMonatAnzNeu.UseVisualStyleBackColor = False
		'
		'ButtonMahnNurVortraegeAnzNeu
		'
		Me.ButtonMahnNurVortraegeAnzNeu.BackColor = System.Drawing.Color.White
		Me.ButtonMahnNurVortraegeAnzNeu.Location = New System.Drawing.Point(812, 50)
		Me.ButtonMahnNurVortraegeAnzNeu.Name = "ButtonMahnNurVortraegeAnzNeu"
		Me.ButtonMahnNurVortraegeAnzNeu.Size = New System.Drawing.Size(75, 24)
		Me.ButtonMahnNurVortraegeAnzNeu.TabIndex = 8
		Me.ButtonMahnNurVortraegeAnzNeu.Text = "Anz neu"
		Me.ButtonMahnNurVortraegeAnzNeu.UseVisualStyleBackColor = False
		'
		'ButtonMahnAlleAnzNeu
		'
		Me.ButtonMahnAlleAnzNeu.BackColor = System.Drawing.Color.White
		Me.ButtonMahnAlleAnzNeu.Location = New System.Drawing.Point(800, 22)
		Me.ButtonMahnAlleAnzNeu.Name = "ButtonMahnAlleAnzNeu"
		Me.ButtonMahnAlleAnzNeu.Size = New System.Drawing.Size(75, 24)
		Me.ButtonMahnAlleAnzNeu.TabIndex = 4
		Me.ButtonMahnAlleAnzNeu.Text = "Anz neu"
		Me.ButtonMahnAlleAnzNeu.UseVisualStyleBackColor = False
		'
		'LblMahnNurMonatAnzNeuHilfe
		'
		Me.LblMahnNurMonatAnzNeuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnNurMonatAnzNeuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMahnNurMonatAnzNeuHilfe.Location = New System.Drawing.Point(881, 77)
		Me.LblMahnNurMonatAnzNeuHilfe.Name = "LblMahnNurMonatAnzNeuHilfe"
		Me.LblMahnNurMonatAnzNeuHilfe.Size = New System.Drawing.Size(39, 22)
		Me.LblMahnNurMonatAnzNeuHilfe.TabIndex = 44
		Me.LblMahnNurMonatAnzNeuHilfe.Text = "?"
		Me.LblMahnNurMonatAnzNeuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblMahnNurVortraegeAnzNeuHilfe
		'
		Me.LblMahnNurVortraegeAnzNeuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnNurVortraegeAnzNeuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMahnNurVortraegeAnzNeuHilfe.Location = New System.Drawing.Point(893, 49)
		Me.LblMahnNurVortraegeAnzNeuHilfe.Name = "LblMahnNurVortraegeAnzNeuHilfe"
		Me.LblMahnNurVortraegeAnzNeuHilfe.Size = New System.Drawing.Size(39, 20)
		Me.LblMahnNurVortraegeAnzNeuHilfe.TabIndex = 43
		Me.LblMahnNurVortraegeAnzNeuHilfe.Text = "?"
		Me.LblMahnNurVortraegeAnzNeuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblMahnAlleAnzNeuHilfe
		'
		Me.LblMahnAlleAnzNeuHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnAlleAnzNeuHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMahnAlleAnzNeuHilfe.Location = New System.Drawing.Point(881, 26)
		Me.LblMahnAlleAnzNeuHilfe.Name = "LblMahnAlleAnzNeuHilfe"
		Me.LblMahnAlleAnzNeuHilfe.Size = New System.Drawing.Size(39, 17)
		Me.LblMahnAlleAnzNeuHilfe.TabIndex = 5
		Me.LblMahnAlleAnzNeuHilfe.Text = "?"
		Me.LblMahnAlleAnzNeuHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'DTPMahnNurMonat
		'
		Me.DTPMahnNurMonat.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPMahnNurMonat.Location = New System.Drawing.Point(636, 77)
		Me.DTPMahnNurMonat.Name = "DTPMahnNurMonat"
		Me.DTPMahnNurMonat.Size = New System.Drawing.Size(114, 27)
		Me.DTPMahnNurMonat.TabIndex = 10
		'
		'DTPMahnNurVortraegeBis
		'
		Me.DTPMahnNurVortraegeBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPMahnNurVortraegeBis.Location = New System.Drawing.Point(694, 50)
		Me.DTPMahnNurVortraegeBis.Name = "DTPMahnNurVortraegeBis"
		Me.DTPMahnNurVortraegeBis.Size = New System.Drawing.Size(107, 27)
		Me.DTPMahnNurVortraegeBis.TabIndex = 7
		'
		'DTPMahnNurVortraegeVon
		'
		Me.DTPMahnNurVortraegeVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPMahnNurVortraegeVon.Location = New System.Drawing.Point(529, 46)
		Me.DTPMahnNurVortraegeVon.Name = "DTPMahnNurVortraegeVon"
		Me.DTPMahnNurVortraegeVon.Size = New System.Drawing.Size(107, 27)
		Me.DTPMahnNurVortraegeVon.TabIndex = 6
		'
		'DTPMahnAlleBis
		'
		Me.DTPMahnAlleBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPMahnAlleBis.Location = New System.Drawing.Point(680, 21)
		Me.DTPMahnAlleBis.Name = "DTPMahnAlleBis"
		Me.DTPMahnAlleBis.Size = New System.Drawing.Size(114, 27)
		Me.DTPMahnAlleBis.TabIndex = 3
		'
		'DTPMahnAlleVon
		'
		Me.DTPMahnAlleVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.DTPMahnAlleVon.Location = New System.Drawing.Point(490, 20)
		Me.DTPMahnAlleVon.Name = "DTPMahnAlleVon"
		Me.DTPMahnAlleVon.Size = New System.Drawing.Size(119, 27)
		Me.DTPMahnAlleVon.TabIndex = 38
		'
		'RadioMahnNurMonat
		'
		Me.RadioMahnNurMonat.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioMahnNurMonat.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioMahnNurMonat.ForeColor = System.Drawing.Color.Black
		Me.RadioMahnNurMonat.Location = New System.Drawing.Point(6, 74)
		Me.RadioMahnNurMonat.Name = "RadioMahnNurMonat"
		Me.RadioMahnNurMonat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioMahnNurMonat.Size = New System.Drawing.Size(603, 24)
		Me.RadioMahnNurMonat.TabIndex = 9
		Me.RadioMahnNurMonat.TabStop = True
		Me.RadioMahnNurMonat.Text = "Mahnungen für Buchungen (ohne Vorträge) nur Abrechnungsmonat "
		Me.RadioMahnNurMonat.UseVisualStyleBackColor = False
		'
		'RadioMahnNurVortraegeVon
		'
		Me.RadioMahnNurVortraegeVon.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioMahnNurVortraegeVon.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioMahnNurVortraegeVon.ForeColor = System.Drawing.Color.Black
		Me.RadioMahnNurVortraegeVon.Location = New System.Drawing.Point(4, 49)
		Me.RadioMahnNurVortraegeVon.Name = "RadioMahnNurVortraegeVon"
		Me.RadioMahnNurVortraegeVon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioMahnNurVortraegeVon.Size = New System.Drawing.Size(519, 25)
		Me.RadioMahnNurVortraegeVon.TabIndex = 5
		Me.RadioMahnNurVortraegeVon.TabStop = True
		Me.RadioMahnNurVortraegeVon.Text = "Mahnungen für Buchungen (nur Vorträge) der Abrechnungsmonate von "
		Me.RadioMahnNurVortraegeVon.UseVisualStyleBackColor = False
		'
		'RadioMahnAlleVon
		'
		Me.RadioMahnAlleVon.BackColor = System.Drawing.Color.WhiteSmoke
		Me.RadioMahnAlleVon.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioMahnAlleVon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioMahnAlleVon.Location = New System.Drawing.Point(6, 21)
		Me.RadioMahnAlleVon.Name = "RadioMahnAlleVon"
		Me.RadioMahnAlleVon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioMahnAlleVon.Size = New System.Drawing.Size(478, 21)
		Me.RadioMahnAlleVon.TabIndex = 1
		Me.RadioMahnAlleVon.TabStop = True
		Me.RadioMahnAlleVon.Text = "Mahnungen für alle Buchungen der Abrechnungsmonate von "
		Me.RadioMahnAlleVon.UseVisualStyleBackColor = False
		'
		'LblMahnNurVortraegeBis
		'
		Me.LblMahnNurVortraegeBis.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblMahnNurVortraegeBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnNurVortraegeBis.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMahnNurVortraegeBis.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMahnNurVortraegeBis.Location = New System.Drawing.Point(642, 50)
		Me.LblMahnNurVortraegeBis.Name = "LblMahnNurVortraegeBis"
		Me.LblMahnNurVortraegeBis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMahnNurVortraegeBis.Size = New System.Drawing.Size(46, 19)
		Me.LblMahnNurVortraegeBis.TabIndex = 33
		Me.LblMahnNurVortraegeBis.Text = "bis "
		Me.LblMahnNurVortraegeBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblMahnAlleBis
		'
		Me.LblMahnAlleBis.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblMahnAlleBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnAlleBis.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMahnAlleBis.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMahnAlleBis.Location = New System.Drawing.Point(615, 22)
		Me.LblMahnAlleBis.Name = "LblMahnAlleBis"
		Me.LblMahnAlleBis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMahnAlleBis.Size = New System.Drawing.Size(46, 21)
		Me.LblMahnAlleBis.TabIndex = 32
		Me.LblMahnAlleBis.Text = "bis "
		Me.LblMahnAlleBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupMahnMahnUeb
		'
		Me.GroupMahnMahnUeb.BackColor = System.Drawing.SystemColors.Window
		Me.GroupMahnMahnUeb.Controls.Add(Me.TxtMahnMahnUeb)
		Me.GroupMahnMahnUeb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GroupMahnMahnUeb.Location = New System.Drawing.Point(649, 364)
		Me.GroupMahnMahnUeb.Name = "GroupMahnMahnUeb"
		Me.GroupMahnMahnUeb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupMahnMahnUeb.Size = New System.Drawing.Size(229, 48)
		Me.GroupMahnMahnUeb.TabIndex = 23
		Me.GroupMahnMahnUeb.TabStop = False
		Me.GroupMahnMahnUeb.Text = "Überschrift: "
		'
		'TxtMahnMahnUeb
		'
		Me.TxtMahnMahnUeb.AcceptsReturn = True
		Me.TxtMahnMahnUeb.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnMahnUeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnMahnUeb.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnMahnUeb.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnMahnUeb.Location = New System.Drawing.Point(10, 15)
		Me.TxtMahnMahnUeb.MaxLength = 19
		Me.TxtMahnMahnUeb.Name = "TxtMahnMahnUeb"
		Me.TxtMahnMahnUeb.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnMahnUeb.Size = New System.Drawing.Size(145, 27)
		Me.TxtMahnMahnUeb.TabIndex = 0
		'
		'GroupIhrAnsprechDruJN
		'
		Me.GroupIhrAnsprechDruJN.BackColor = System.Drawing.SystemColors.Window
		Me.GroupIhrAnsprechDruJN.Controls.Add(Me.TxtMahnIhrAnsprechZ3)
		Me.GroupIhrAnsprechDruJN.Controls.Add(Me.TxtMahnIhrAnsprechZ2)
		Me.GroupIhrAnsprechDruJN.Controls.Add(Me.TxtMahnIhrAnsprechZ1)
		Me.GroupIhrAnsprechDruJN.Controls.Add(Me.RadioMahnIhrAnsprechDruN)
		Me.GroupIhrAnsprechDruJN.Controls.Add(Me.RadioMahnIhrAnsprechDruJ)
		Me.GroupIhrAnsprechDruJN.Controls.Add(Me.LblMahnIhrAnsprechDruJN)
		Me.GroupIhrAnsprechDruJN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GroupIhrAnsprechDruJN.Location = New System.Drawing.Point(649, 222)
		Me.GroupIhrAnsprechDruJN.Name = "GroupIhrAnsprechDruJN"
		Me.GroupIhrAnsprechDruJN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupIhrAnsprechDruJN.Size = New System.Drawing.Size(229, 136)
		Me.GroupIhrAnsprechDruJN.TabIndex = 22
		Me.GroupIhrAnsprechDruJN.TabStop = False
		Me.GroupIhrAnsprechDruJN.Text = "Ihr Ansprechpartner: "
		'
		'TxtMahnIhrAnsprechZ3
		'
		Me.TxtMahnIhrAnsprechZ3.AcceptsReturn = True
		Me.TxtMahnIhrAnsprechZ3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnIhrAnsprechZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnIhrAnsprechZ3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnIhrAnsprechZ3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnIhrAnsprechZ3.Location = New System.Drawing.Point(10, 106)
		Me.TxtMahnIhrAnsprechZ3.MaxLength = 30
		Me.TxtMahnIhrAnsprechZ3.Name = "TxtMahnIhrAnsprechZ3"
		Me.TxtMahnIhrAnsprechZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnIhrAnsprechZ3.Size = New System.Drawing.Size(157, 27)
		Me.TxtMahnIhrAnsprechZ3.TabIndex = 22
		'
		'TxtMahnIhrAnsprechZ2
		'
		Me.TxtMahnIhrAnsprechZ2.AcceptsReturn = True
		Me.TxtMahnIhrAnsprechZ2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnIhrAnsprechZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnIhrAnsprechZ2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnIhrAnsprechZ2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnIhrAnsprechZ2.Location = New System.Drawing.Point(8, 78)
		Me.TxtMahnIhrAnsprechZ2.MaxLength = 30
		Me.TxtMahnIhrAnsprechZ2.Name = "TxtMahnIhrAnsprechZ2"
		Me.TxtMahnIhrAnsprechZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnIhrAnsprechZ2.Size = New System.Drawing.Size(159, 27)
		Me.TxtMahnIhrAnsprechZ2.TabIndex = 21
		'
		'TxtMahnIhrAnsprechZ1
		'
		Me.TxtMahnIhrAnsprechZ1.AcceptsReturn = True
		Me.TxtMahnIhrAnsprechZ1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnIhrAnsprechZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnIhrAnsprechZ1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnIhrAnsprechZ1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnIhrAnsprechZ1.Location = New System.Drawing.Point(6, 49)
		Me.TxtMahnIhrAnsprechZ1.MaxLength = 30
		Me.TxtMahnIhrAnsprechZ1.Name = "TxtMahnIhrAnsprechZ1"
		Me.TxtMahnIhrAnsprechZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnIhrAnsprechZ1.Size = New System.Drawing.Size(159, 27)
		Me.TxtMahnIhrAnsprechZ1.TabIndex = 20
		'
		'RadioMahnIhrAnsprechDruN
		'
		Me.RadioMahnIhrAnsprechDruN.BackColor = System.Drawing.SystemColors.Window
		Me.RadioMahnIhrAnsprechDruN.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioMahnIhrAnsprechDruN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioMahnIhrAnsprechDruN.Location = New System.Drawing.Point(154, 22)
		Me.RadioMahnIhrAnsprechDruN.Name = "RadioMahnIhrAnsprechDruN"
		Me.RadioMahnIhrAnsprechDruN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioMahnIhrAnsprechDruN.Size = New System.Drawing.Size(69, 20)
		Me.RadioMahnIhrAnsprechDruN.TabIndex = 19
		Me.RadioMahnIhrAnsprechDruN.TabStop = True
		Me.RadioMahnIhrAnsprechDruN.Text = "Nein"
		Me.RadioMahnIhrAnsprechDruN.UseVisualStyleBackColor = False
		'
		'RadioMahnIhrAnsprechDruJ
		'
		Me.RadioMahnIhrAnsprechDruJ.BackColor = System.Drawing.SystemColors.Window
		Me.RadioMahnIhrAnsprechDruJ.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioMahnIhrAnsprechDruJ.ForeColor = System.Drawing.SystemColors.WindowText
		Me.RadioMahnIhrAnsprechDruJ.Location = New System.Drawing.Point(83, 22)
		Me.RadioMahnIhrAnsprechDruJ.Name = "RadioMahnIhrAnsprechDruJ"
		Me.RadioMahnIhrAnsprechDruJ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioMahnIhrAnsprechDruJ.Size = New System.Drawing.Size(52, 19)
		Me.RadioMahnIhrAnsprechDruJ.TabIndex = 18
		Me.RadioMahnIhrAnsprechDruJ.TabStop = True
		Me.RadioMahnIhrAnsprechDruJ.Text = "Ja"
		Me.RadioMahnIhrAnsprechDruJ.UseVisualStyleBackColor = False
		'
		'LblMahnIhrAnsprechDruJN
		'
		Me.LblMahnIhrAnsprechDruJN.BackColor = System.Drawing.Color.Transparent
		Me.LblMahnIhrAnsprechDruJN.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMahnIhrAnsprechDruJN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblMahnIhrAnsprechDruJN.Location = New System.Drawing.Point(6, 23)
		Me.LblMahnIhrAnsprechDruJN.Name = "LblMahnIhrAnsprechDruJN"
		Me.LblMahnIhrAnsprechDruJN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMahnIhrAnsprechDruJN.Size = New System.Drawing.Size(71, 19)
		Me.LblMahnIhrAnsprechDruJN.TabIndex = 29
		Me.LblMahnIhrAnsprechDruJN.Text = "Drucken ? "
		'
		'TxtMahnZ5
		'
		Me.TxtMahnZ5.AcceptsReturn = True
		Me.TxtMahnZ5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnZ5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnZ5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnZ5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMahnZ5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnZ5.Location = New System.Drawing.Point(10, 437)
		Me.TxtMahnZ5.MaxLength = 70
		Me.TxtMahnZ5.Name = "TxtMahnZ5"
		Me.TxtMahnZ5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnZ5.Size = New System.Drawing.Size(595, 23)
		Me.TxtMahnZ5.TabIndex = 19
		'
		'TxtMahnZ3
		'
		Me.TxtMahnZ3.AcceptsReturn = True
		Me.TxtMahnZ3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnZ3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnZ3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMahnZ3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnZ3.Location = New System.Drawing.Point(4, 389)
		Me.TxtMahnZ3.MaxLength = 70
		Me.TxtMahnZ3.Name = "TxtMahnZ3"
		Me.TxtMahnZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnZ3.Size = New System.Drawing.Size(598, 23)
		Me.TxtMahnZ3.TabIndex = 17
		'
		'TxtMahnZ2
		'
		Me.TxtMahnZ2.AcceptsReturn = True
		Me.TxtMahnZ2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnZ2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnZ2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMahnZ2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnZ2.Location = New System.Drawing.Point(0, 364)
		Me.TxtMahnZ2.MaxLength = 70
		Me.TxtMahnZ2.Name = "TxtMahnZ2"
		Me.TxtMahnZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnZ2.Size = New System.Drawing.Size(602, 23)
		Me.TxtMahnZ2.TabIndex = 16
		'
		'TxtMahnZ1
		'
		Me.TxtMahnZ1.AcceptsReturn = True
		Me.TxtMahnZ1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnZ1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnZ1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMahnZ1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnZ1.Location = New System.Drawing.Point(7, 335)
		Me.TxtMahnZ1.MaxLength = 70
		Me.TxtMahnZ1.Name = "TxtMahnZ1"
		Me.TxtMahnZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnZ1.Size = New System.Drawing.Size(595, 23)
		Me.TxtMahnZ1.TabIndex = 15
		'
		'TxtMahnZ4
		'
		Me.TxtMahnZ4.AcceptsReturn = True
		Me.TxtMahnZ4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMahnZ4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMahnZ4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMahnZ4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMahnZ4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMahnZ4.Location = New System.Drawing.Point(7, 411)
		Me.TxtMahnZ4.MaxLength = 70
		Me.TxtMahnZ4.Name = "TxtMahnZ4"
		Me.TxtMahnZ4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMahnZ4.Size = New System.Drawing.Size(598, 23)
		Me.TxtMahnZ4.TabIndex = 18
		'
		'CboMahnBanken
		'
		Me.CboMahnBanken.BackColor = System.Drawing.Color.White
		Me.CboMahnBanken.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMahnBanken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboMahnBanken.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboMahnBanken.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMahnBanken.Location = New System.Drawing.Point(649, 470)
		Me.CboMahnBanken.MaxDropDownItems = 6
		Me.CboMahnBanken.Name = "CboMahnBanken"
		Me.CboMahnBanken.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMahnBanken.Size = New System.Drawing.Size(229, 27)
		Me.CboMahnBanken.TabIndex = 27
		'
		'LblMahnZahlDat2
		'
		Me.LblMahnZahlDat2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblMahnZahlDat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnZahlDat2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMahnZahlDat2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblMahnZahlDat2.Location = New System.Drawing.Point(762, 439)
		Me.LblMahnZahlDat2.Name = "LblMahnZahlDat2"
		Me.LblMahnZahlDat2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMahnZahlDat2.Size = New System.Drawing.Size(156, 26)
		Me.LblMahnZahlDat2.TabIndex = 26
		Me.LblMahnZahlDat2.Text = "auf das Bankkonto:"
		Me.LblMahnZahlDat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblMahnZahlDat1
		'
		Me.LblMahnZahlDat1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblMahnZahlDat1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMahnZahlDat1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMahnZahlDat1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMahnZahlDat1.Location = New System.Drawing.Point(649, 415)
		Me.LblMahnZahlDat1.Name = "LblMahnZahlDat1"
		Me.LblMahnZahlDat1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMahnZahlDat1.Size = New System.Drawing.Size(229, 19)
		Me.LblMahnZahlDat1.TabIndex = 4
		Me.LblMahnZahlDat1.Text = "Zahlung wird erwartet bis zum "
		Me.LblMahnZahlDat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'MenuStrip2
		'
		Me.MenuStrip2.AutoSize = False
		Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMahnDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuMahnEnde})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.ShowItemToolTips = True
		Me.MenuStrip2.Size = New System.Drawing.Size(953, 30)
		Me.MenuStrip2.TabIndex = 35
		'
		'MnuMahnDruStart
		'
		Me.MnuMahnDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator37, Me.Druckerschrift, Me.ToolStripSeparator40, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken1, Me.ToolStripSeparator38, Me.DruckenA})
		Me.MnuMahnDruStart.Name = "MnuMahnDruStart"
		Me.MnuMahnDruStart.Size = New System.Drawing.Size(155, 26)
		Me.MnuMahnDruStart.Text = "Mahnungen drucken"
		'
		'SeiteEinrichten
		'
		Me.SeiteEinrichten.Name = "SeiteEinrichten"
		Me.SeiteEinrichten.Size = New System.Drawing.Size(360, 26)
		Me.SeiteEinrichten.Text = "Seite einrichten"
		'
		'ToolStripSeparator37
		'
		Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
		Me.ToolStripSeparator37.Size = New System.Drawing.Size(357, 6)
		'
		'Druckerschrift
		'
		Me.Druckerschrift.Name = "Druckerschrift"
		Me.Druckerschrift.Size = New System.Drawing.Size(360, 26)
		Me.Druckerschrift.Text = "Druckerschrift"
		'
		'ToolStripSeparator40
		'
		Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
		Me.ToolStripSeparator40.Size = New System.Drawing.Size(357, 6)
		'
		'Druckvorschau
		'
		Me.Druckvorschau.Name = "Druckvorschau"
		Me.Druckvorschau.Size = New System.Drawing.Size(360, 26)
		Me.Druckvorschau.Text = "Druckvorschau für die markierte Mahnung"
		'
		'ToolStripSeparator36
		'
		Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
		Me.ToolStripSeparator36.Size = New System.Drawing.Size(357, 6)
		'
		'Drucken1
		'
		Me.Drucken1.Name = "Drucken1"
		Me.Drucken1.Size = New System.Drawing.Size(360, 26)
		Me.Drucken1.Text = "markierte Mahnung drucken"
		'
		'ToolStripSeparator38
		'
		Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
		Me.ToolStripSeparator38.Size = New System.Drawing.Size(357, 6)
		'
		'DruckenA
		'
		Me.DruckenA.Name = "DruckenA"
		Me.DruckenA.Size = New System.Drawing.Size(360, 26)
		Me.DruckenA.Text = "alle Mahnungen drucken"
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
		'MnuMahnEnde
		'
		Me.MnuMahnEnde.Name = "MnuMahnEnde"
		Me.MnuMahnEnde.Size = New System.Drawing.Size(54, 26)
		Me.MnuMahnEnde.Text = "Ende"
		'
		'DTPMahnZahlDat
		'
		Me.DTPMahnZahlDat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DTPMahnZahlDat.Location = New System.Drawing.Point(649, 437)
		Me.DTPMahnZahlDat.Name = "DTPMahnZahlDat"
		Me.DTPMahnZahlDat.Size = New System.Drawing.Size(107, 27)
		Me.DTPMahnZahlDat.TabIndex = 25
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
		Me.MenuStrip1.Size = New System.Drawing.Size(953, 30)
		Me.MenuStrip1.TabIndex = 37
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'MnuSt
		'
		Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator6, Me.MnuStEht, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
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
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
		'
		'MnuStEht
		'
		Me.MnuStEht.Name = "MnuStEht"
		Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
		Me.MnuStEht.Text = "MnuStEht"
		'
		'ToolStripSeparator8
		'
		Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
		Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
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
		Me.MnuAusEinzE.Text = "MnuAusEInzE"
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
		Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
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
		'ListViewObjNr
		'
		Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewObjNr.FullRowSelect = True
		Me.ListViewObjNr.GridLines = True
		Me.ListViewObjNr.HideSelection = False
		Me.ListViewObjNr.Location = New System.Drawing.Point(12, 79)
		Me.ListViewObjNr.MultiSelect = False
		Me.ListViewObjNr.Name = "ListViewObjNr"
		Me.ListViewObjNr.Size = New System.Drawing.Size(791, 25)
		Me.ListViewObjNr.TabIndex = 0
		Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
		Me.ListViewObjNr.View = System.Windows.Forms.View.Details
		'
		'ListViewAnzeige
		'
		Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewAnzeige.FullRowSelect = True
		Me.ListViewAnzeige.GridLines = True
		Me.ListViewAnzeige.HideSelection = False
		Me.ListViewAnzeige.Location = New System.Drawing.Point(19, 230)
		Me.ListViewAnzeige.Name = "ListViewAnzeige"
		Me.ListViewAnzeige.Size = New System.Drawing.Size(579, 97)
		Me.ListViewAnzeige.TabIndex = 12
		Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
		Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
		'
		'ListViewEhtNr
		'
		Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewEhtNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListViewEhtNr.FullRowSelect = True
		Me.ListViewEhtNr.GridLines = True
		Me.ListViewEhtNr.HideSelection = False
		Me.ListViewEhtNr.Location = New System.Drawing.Point(380, 521)
		Me.ListViewEhtNr.MultiSelect = False
		Me.ListViewEhtNr.Name = "ListViewEhtNr"
		Me.ListViewEhtNr.Size = New System.Drawing.Size(83, 24)
		Me.ListViewEhtNr.TabIndex = 144
		Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
		Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
		'
		'ListViewKontoauszug
		'
		Me.ListViewKontoauszug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListViewKontoauszug.FullRowSelect = True
		Me.ListViewKontoauszug.GridLines = True
		Me.ListViewKontoauszug.HideSelection = False
		Me.ListViewKontoauszug.Location = New System.Drawing.Point(240, 516)
		Me.ListViewKontoauszug.Name = "ListViewKontoauszug"
		Me.ListViewKontoauszug.Size = New System.Drawing.Size(121, 39)
		Me.ListViewKontoauszug.TabIndex = 145
		Me.ListViewKontoauszug.UseCompatibleStateImageBehavior = False
		Me.ListViewKontoauszug.View = System.Windows.Forms.View.Details
		'
		'LblMahnUeb1
		'
		Me.LblMahnUeb1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LblMahnUeb1.ForeColor = System.Drawing.Color.Black
		Me.LblMahnUeb1.Location = New System.Drawing.Point(7, 59)
		Me.LblMahnUeb1.Name = "LblMahnUeb1"
		Me.LblMahnUeb1.Size = New System.Drawing.Size(797, 19)
		Me.LblMahnUeb1.TabIndex = 147
		Me.LblMahnUeb1.Text = "LblMahnUeb1"
		Me.LblMahnUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
		'H5PMahn
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(953, 644)
		Me.Controls.Add(Me.LblMahnUeb1)
		Me.Controls.Add(Me.ListViewKontoauszug)
		Me.Controls.Add(Me.ListViewEhtNr)
		Me.Controls.Add(Me.ListViewAnzeige)
		Me.Controls.Add(Me.ListViewObjNr)
		Me.Controls.Add(Me.DTPMahnZahlDat)
		Me.Controls.Add(Me.GroupMahnAVM)
		Me.Controls.Add(Me.GroupMahnMahnUeb)
		Me.Controls.Add(Me.GroupIhrAnsprechDruJN)
		Me.Controls.Add(Me.TxtMahnZ5)
		Me.Controls.Add(Me.TxtMahnZ3)
		Me.Controls.Add(Me.TxtMahnZ2)
		Me.Controls.Add(Me.TxtMahnZ1)
		Me.Controls.Add(Me.TxtMahnZ4)
		Me.Controls.Add(Me.CboMahnBanken)
		Me.Controls.Add(Me.LblMahnZahlDat2)
		Me.Controls.Add(Me.LblMahnZahlDat1)
		Me.Controls.Add(Me.MenuStrip2)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(131, 200)
		Me.MainMenuStrip = Me.MenuStrip1
		Me.MinimizeBox = False
		Me.Name = "H5PMahn"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "H5PMahn   Mahnungen"
		Me.GroupMahnAVM.ResumeLayout(False)
		Me.GroupMahnMahnUeb.ResumeLayout(False)
		Me.GroupMahnMahnUeb.PerformLayout()
		Me.GroupIhrAnsprechDruJN.ResumeLayout(False)
		Me.GroupIhrAnsprechDruJN.PerformLayout()
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
