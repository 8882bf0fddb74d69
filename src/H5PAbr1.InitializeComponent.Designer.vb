Partial Class H5PAbr1
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.ButtonAbr1Vor = New System.Windows.Forms.Button()
        Me.LblAbr1Oben1 = New System.Windows.Forms.Label()
        Me.LblAbr1Bis = New System.Windows.Forms.Label()
        Me.LblAbr1Von = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr1Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.DTPAbr1Von = New System.Windows.Forms.DateTimePicker()
        Me.DTPAbr1Bis = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblAbr1BisHilfe = New System.Windows.Forms.Label()
        Me.LblAbr1VonHilfe = New System.Windows.Forms.Label()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.GroupAbr1PE = New System.Windows.Forms.GroupBox()
        Me.ButtonAbr1SichStart = New System.Windows.Forms.Button()
        Me.LblAbr1E6 = New System.Windows.Forms.Label()
        Me.LblAbr1E5 = New System.Windows.Forms.Label()
        Me.LblAbr1E4 = New System.Windows.Forms.Label()
        Me.LblAbr1E3 = New System.Windows.Forms.Label()
        Me.LblAbr1E2 = New System.Windows.Forms.Label()
        Me.LblAbr1E1 = New System.Windows.Forms.Label()
        Me.RadioAbr1E = New System.Windows.Forms.RadioButton()
        Me.LblAbr1P3 = New System.Windows.Forms.Label()
        Me.LblAbr1P2 = New System.Windows.Forms.Label()
        Me.LblAbr1P1 = New System.Windows.Forms.Label()
        Me.RadioAbr1P = New System.Windows.Forms.RadioButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupAbr1PE.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonAbr1Vor
        '
        Me.ButtonAbr1Vor.BackColor = System.Drawing.Color.White
        Me.ButtonAbr1Vor.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonAbr1Vor.ForeColor = System.Drawing.Color.Black
        Me.ButtonAbr1Vor.Location = New System.Drawing.Point(340, 473)
        Me.ButtonAbr1Vor.Name = "ButtonAbr1Vor"
        Me.ButtonAbr1Vor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonAbr1Vor.Size = New System.Drawing.Size(104, 34)
        Me.ButtonAbr1Vor.TabIndex = 4
        Me.ButtonAbr1Vor.Text = " &weiter"
        Me.ButtonAbr1Vor.UseVisualStyleBackColor = False
        '
        'LblAbr1Oben1
        '
        Me.LblAbr1Oben1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr1Oben1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr1Oben1.ForeColor = System.Drawing.Color.Black
        Me.LblAbr1Oben1.Location = New System.Drawing.Point(22, 74)
        Me.LblAbr1Oben1.Name = "LblAbr1Oben1"
        Me.LblAbr1Oben1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr1Oben1.Size = New System.Drawing.Size(602, 25)
        Me.LblAbr1Oben1.TabIndex = 14
        Me.LblAbr1Oben1.Text = "LblAbr1Oben1"
        Me.LblAbr1Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAbr1Bis
        '
        Me.LblAbr1Bis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr1Bis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1Bis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr1Bis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr1Bis.Location = New System.Drawing.Point(491, 189)
        Me.LblAbr1Bis.Name = "LblAbr1Bis"
        Me.LblAbr1Bis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr1Bis.Size = New System.Drawing.Size(38, 19)
        Me.LblAbr1Bis.TabIndex = 11
        Me.LblAbr1Bis.Text = "bis "
        Me.LblAbr1Bis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAbr1Von
        '
        Me.LblAbr1Von.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr1Von.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1Von.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr1Von.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr1Von.Location = New System.Drawing.Point(19, 188)
        Me.LblAbr1Von.Name = "LblAbr1Von"
        Me.LblAbr1Von.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr1Von.Size = New System.Drawing.Size(284, 21)
        Me.LblAbr1Von.TabIndex = 10
        Me.LblAbr1Von.Text = "Abrechnungsmonate von "
        Me.LblAbr1Von.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnzStObj, Me.MnuAnzEhtSuAbr, Me.MnuAbr1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(870, 30)
        Me.MenuStrip2.TabIndex = 16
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
        'MnuAbr1Ende
        '
        Me.MnuAbr1Ende.Name = "MnuAbr1Ende"
        Me.MnuAbr1Ende.Size = New System.Drawing.Size(54, 26)
        Me.MnuAbr1Ende.Text = "Ende"
        '
        'DTPAbr1Von
        '
        Me.DTPAbr1Von.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAbr1Von.Location = New System.Drawing.Point(324, 188)
        Me.DTPAbr1Von.Name = "DTPAbr1Von"
        Me.DTPAbr1Von.Size = New System.Drawing.Size(116, 27)
        Me.DTPAbr1Von.TabIndex = 1
        '
        'DTPAbr1Bis
        '
        Me.DTPAbr1Bis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAbr1Bis.Location = New System.Drawing.Point(535, 190)
        Me.DTPAbr1Bis.Name = "DTPAbr1Bis"
        Me.DTPAbr1Bis.Size = New System.Drawing.Size(115, 27)
        Me.DTPAbr1Bis.TabIndex = 2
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
        Me.MenuStrip1.Size = New System.Drawing.Size(870, 30)
        Me.MenuStrip1.TabIndex = 19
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator37, Me.MnuBuchSollKaut, Me.ToolStripSeparator14, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator12, Me.MnuBuchAltDatLoe})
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
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollKaut.Text = "Man. Soll Kaution"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(213, 6)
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
        'LblAbr1BisHilfe
        '
        Me.LblAbr1BisHilfe.BackColor = System.Drawing.Color.White
        Me.LblAbr1BisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1BisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr1BisHilfe.Location = New System.Drawing.Point(667, 193)
        Me.LblAbr1BisHilfe.Name = "LblAbr1BisHilfe"
        Me.LblAbr1BisHilfe.Size = New System.Drawing.Size(39, 23)
        Me.LblAbr1BisHilfe.TabIndex = 20
        Me.LblAbr1BisHilfe.Text = "?"
        Me.LblAbr1BisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAbr1VonHilfe
        '
        Me.LblAbr1VonHilfe.BackColor = System.Drawing.Color.White
        Me.LblAbr1VonHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr1VonHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAbr1VonHilfe.Location = New System.Drawing.Point(446, 186)
        Me.LblAbr1VonHilfe.Name = "LblAbr1VonHilfe"
        Me.LblAbr1VonHilfe.Size = New System.Drawing.Size(39, 24)
        Me.LblAbr1VonHilfe.TabIndex = 21
        Me.LblAbr1VonHilfe.Text = "?"
        Me.LblAbr1VonHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(12, 125)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(609, 45)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'GroupAbr1PE
        '
        Me.GroupAbr1PE.BackColor = System.Drawing.Color.White
        Me.GroupAbr1PE.Controls.Add(Me.ButtonAbr1SichStart)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1E6)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1E5)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1E4)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1E3)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1E2)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1E1)
        Me.GroupAbr1PE.Controls.Add(Me.RadioAbr1E)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1P3)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1P2)
        Me.GroupAbr1PE.Controls.Add(Me.LblAbr1P1)
        Me.GroupAbr1PE.Controls.Add(Me.RadioAbr1P)
        Me.GroupAbr1PE.Location = New System.Drawing.Point(22, 245)
        Me.GroupAbr1PE.Name = "GroupAbr1PE"
        Me.GroupAbr1PE.Size = New System.Drawing.Size(670, 222)
        Me.GroupAbr1PE.TabIndex = 3
        Me.GroupAbr1PE.TabStop = False
        Me.GroupAbr1PE.Text = "Probeabrechnung oder endgültige Abrechnung ?"
        '
        'ButtonAbr1SichStart
        '
        Me.ButtonAbr1SichStart.BackColor = System.Drawing.Color.White
        Me.ButtonAbr1SichStart.ForeColor = System.Drawing.Color.Black
        Me.ButtonAbr1SichStart.Location = New System.Drawing.Point(483, 165)
        Me.ButtonAbr1SichStart.Name = "ButtonAbr1SichStart"
        Me.ButtonAbr1SichStart.Size = New System.Drawing.Size(126, 27)
        Me.ButtonAbr1SichStart.TabIndex = 11
        Me.ButtonAbr1SichStart.Text = "&Sicherung starten"
        Me.ButtonAbr1SichStart.UseVisualStyleBackColor = False
        '
        'LblAbr1E6
        '
        Me.LblAbr1E6.AutoSize = True
        Me.LblAbr1E6.Location = New System.Drawing.Point(315, 174)
        Me.LblAbr1E6.Name = "LblAbr1E6"
        Me.LblAbr1E6.Size = New System.Drawing.Size(85, 19)
        Me.LblAbr1E6.TabIndex = 10
        Me.LblAbr1E6.Text = "LblAbr1E6"
        Me.LblAbr1E6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1E5
        '
        Me.LblAbr1E5.Location = New System.Drawing.Point(312, 151)
        Me.LblAbr1E5.Name = "LblAbr1E5"
        Me.LblAbr1E5.Size = New System.Drawing.Size(205, 23)
        Me.LblAbr1E5.TabIndex = 9
        Me.LblAbr1E5.Text = "LblAbr1E5"
        Me.LblAbr1E5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1E4
        '
        Me.LblAbr1E4.Location = New System.Drawing.Point(312, 132)
        Me.LblAbr1E4.Name = "LblAbr1E4"
        Me.LblAbr1E4.Size = New System.Drawing.Size(229, 17)
        Me.LblAbr1E4.TabIndex = 8
        Me.LblAbr1E4.Text = "LblAbr1E4"
        Me.LblAbr1E4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1E3
        '
        Me.LblAbr1E3.Location = New System.Drawing.Point(30, 174)
        Me.LblAbr1E3.Name = "LblAbr1E3"
        Me.LblAbr1E3.Size = New System.Drawing.Size(128, 21)
        Me.LblAbr1E3.TabIndex = 7
        Me.LblAbr1E3.Text = "LblAbr1E3"
        Me.LblAbr1E3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1E2
        '
        Me.LblAbr1E2.Location = New System.Drawing.Point(30, 151)
        Me.LblAbr1E2.Name = "LblAbr1E2"
        Me.LblAbr1E2.Size = New System.Drawing.Size(113, 19)
        Me.LblAbr1E2.TabIndex = 6
        Me.LblAbr1E2.Text = "LblAbr1E2"
        Me.LblAbr1E2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1E1
        '
        Me.LblAbr1E1.Location = New System.Drawing.Point(30, 132)
        Me.LblAbr1E1.Name = "LblAbr1E1"
        Me.LblAbr1E1.Size = New System.Drawing.Size(113, 18)
        Me.LblAbr1E1.TabIndex = 5
        Me.LblAbr1E1.Text = "LblAbr1E1"
        Me.LblAbr1E1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioAbr1E
        '
        Me.RadioAbr1E.AutoSize = True
        Me.RadioAbr1E.Location = New System.Drawing.Point(7, 108)
        Me.RadioAbr1E.Name = "RadioAbr1E"
        Me.RadioAbr1E.Size = New System.Drawing.Size(118, 23)
        Me.RadioAbr1E.TabIndex = 4
        Me.RadioAbr1E.TabStop = True
        Me.RadioAbr1E.Text = "RadioAbr1E"
        Me.RadioAbr1E.UseVisualStyleBackColor = True
        '
        'LblAbr1P3
        '
        Me.LblAbr1P3.Location = New System.Drawing.Point(24, 80)
        Me.LblAbr1P3.Name = "LblAbr1P3"
        Me.LblAbr1P3.Size = New System.Drawing.Size(207, 23)
        Me.LblAbr1P3.TabIndex = 3
        Me.LblAbr1P3.Text = "LblAbr1P3"
        Me.LblAbr1P3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1P2
        '
        Me.LblAbr1P2.Location = New System.Drawing.Point(24, 60)
        Me.LblAbr1P2.Name = "LblAbr1P2"
        Me.LblAbr1P2.Size = New System.Drawing.Size(579, 20)
        Me.LblAbr1P2.TabIndex = 2
        Me.LblAbr1P2.Text = "LblAbr1P2"
        Me.LblAbr1P2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAbr1P1
        '
        Me.LblAbr1P1.Location = New System.Drawing.Point(24, 37)
        Me.LblAbr1P1.Name = "LblAbr1P1"
        Me.LblAbr1P1.Size = New System.Drawing.Size(493, 23)
        Me.LblAbr1P1.TabIndex = 1
        Me.LblAbr1P1.Text = "LblAbr1P1"
        Me.LblAbr1P1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioAbr1P
        '
        Me.RadioAbr1P.AutoSize = True
        Me.RadioAbr1P.Location = New System.Drawing.Point(6, 16)
        Me.RadioAbr1P.Name = "RadioAbr1P"
        Me.RadioAbr1P.Size = New System.Drawing.Size(118, 23)
        Me.RadioAbr1P.TabIndex = 0
        Me.RadioAbr1P.TabStop = True
        Me.RadioAbr1P.Text = "RadioAbr1P"
        Me.RadioAbr1P.UseVisualStyleBackColor = True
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
        'H5PAbr1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(870, 532)
        Me.Controls.Add(Me.GroupAbr1PE)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblAbr1VonHilfe)
        Me.Controls.Add(Me.LblAbr1BisHilfe)
        Me.Controls.Add(Me.DTPAbr1Bis)
        Me.Controls.Add(Me.DTPAbr1Von)
        Me.Controls.Add(Me.ButtonAbr1Vor)
        Me.Controls.Add(Me.LblAbr1Oben1)
        Me.Controls.Add(Me.LblAbr1Bis)
        Me.Controls.Add(Me.LblAbr1Von)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(227, 176)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "H5PAbr1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAbr1 Abrechnung"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupAbr1PE.ResumeLayout(False)
        Me.GroupAbr1PE.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
