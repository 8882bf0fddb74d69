Partial Class H5PSolla
	Inherits System.Windows.Forms.Form

	'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PSolla))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuSollaDruckStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSollaEnde = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonSollaStart = New System.Windows.Forms.Button()
        Me.TxtSollaText3 = New System.Windows.Forms.TextBox()
        Me.TxtSollaText2 = New System.Windows.Forms.TextBox()
        Me.TxtSollaText1 = New System.Windows.Forms.TextBox()
        Me.LblSollaUeb1 = New System.Windows.Forms.Label()
        Me.LblSollaText3 = New System.Windows.Forms.Label()
        Me.LblSollaAbMoHilfe = New System.Windows.Forms.Label()
        Me.LblSollaDatumHilfe = New System.Windows.Forms.Label()
        Me.LblSollaText2 = New System.Windows.Forms.Label()
        Me.LblSollaText1 = New System.Windows.Forms.Label()
        Me.LblSollaAbMo = New System.Windows.Forms.Label()
        Me.LblSollaDatum = New System.Windows.Forms.Label()
        Me.DTPSollaDatum = New System.Windows.Forms.DateTimePicker()
        Me.DTPSollaAbMo = New System.Windows.Forms.DateTimePicker()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LblListViewAnzeigeEhtNr = New System.Windows.Forms.Label()
        Me.LblListViewAnzeigeEhtNrHilfe = New System.Windows.Forms.Label()
        Me.LblSollaFertig = New System.Windows.Forms.Label()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeigeEhtNr = New System.Windows.Forms.ListView()
        Me.LblListViewObjNrHilfe = New System.Windows.Forms.Label()
        Me.ButtonAnzeigeNeu = New System.Windows.Forms.Button()
        Me.ListViewBuTexte = New System.Windows.Forms.ListView()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSollaDruckStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuSollaEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(954, 30)
        Me.MenuStrip2.TabIndex = 38
        '
        'MnuSollaDruckStart
        '
        Me.MnuSollaDruckStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator6, Me.Druckerschrift, Me.ToolStripSeparator5, Me.Druckvorschau, Me.ToolStripSeparator4, Me.Drucken})
        Me.MnuSollaDruckStart.Name = "MnuSollaDruckStart"
        Me.MnuSollaDruckStart.Size = New System.Drawing.Size(170, 26)
        Me.MnuSollaDruckStart.Text = "Sollstellungen drucken"
        Me.MnuSollaDruckStart.ToolTipText = "Hier können Sie die Sollstellungen nach der Ferigmeldung zum Druck aufrufen."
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
        'MnuSollaEnde
        '
        Me.MnuSollaEnde.Name = "MnuSollaEnde"
        Me.MnuSollaEnde.Size = New System.Drawing.Size(54, 26)
        Me.MnuSollaEnde.Text = "Ende"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(843, 30)
        Me.MenuStrip1.TabIndex = 40
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator15, Me.MnuStVKto, Me.ToolStripSeparator14, Me.MnuStEht, Me.ToolStripSeparator13, Me.MnuStAnw, Me.ToolStripSeparator11, Me.MnuStAnz, Me.ToolStripSeparator10, Me.MnuStWordgO, Me.ToolStripSeparator7, Me.MnuStTermigO})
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
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator18, Me.MnuBuchSollO, Me.ToolStripSeparator16, Me.MnuBuchSollm, Me.ToolStripSeparator17, Me.MnuBuchSollKaut, Me.ToolStripSeparator42, Me.MnuBuchZahl, Me.ToolStripSeparator19, Me.MnuBuchLoe, Me.ToolStripSeparator20, Me.MnuBuchAltDatLoe})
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
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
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
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.BackColor = System.Drawing.Color.Transparent
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator23, Me.MnuAusEinzM, Me.ToolStripSeparator8, Me.MnuAusEinzE, Me.ToolStripSeparator24, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator26, Me.MnuAusObjAu, Me.ToolStripSeparator27, Me.MnuAusEinUeb, Me.ToolStripSeparator28, Me.MnuAusVorSt, Me.ToolStripSeparator29, Me.MnuAusMWSt, Me.ToolStripSeparator30, Me.MnuAusKonto, Me.ToolStripSeparator31, Me.MnuAusSaldogO, Me.ToolStripSeparator32, Me.MnuAusSaldoaO, Me.ToolStripSeparator33, Me.MnuAusMahn, Me.ToolStripSeparator12, Me.MnuAusVermo})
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
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(192, 6)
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
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator1, Me.MnuAbrAbr, Me.ToolStripSeparator2, Me.MnuAbrWPla})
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 26)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(148, 26)
        Me.MnuSichSich1.Text = "MnuSich1"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(145, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.ShowShortcutKeys = False
        Me.MnuSichSich2.Size = New System.Drawing.Size(148, 26)
        Me.MnuSichSich2.Text = "MnuSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator3, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ButtonSollaStart
        '
        Me.ButtonSollaStart.BackColor = System.Drawing.Color.White
        Me.ButtonSollaStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonSollaStart.ForeColor = System.Drawing.Color.Black
        Me.ButtonSollaStart.Location = New System.Drawing.Point(16, 279)
        Me.ButtonSollaStart.Name = "ButtonSollaStart"
        Me.ButtonSollaStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSollaStart.Size = New System.Drawing.Size(286, 23)
        Me.ButtonSollaStart.TabIndex = 13
        Me.ButtonSollaStart.Text = "Start der Sollstellung für das Haus"
        Me.ButtonSollaStart.UseVisualStyleBackColor = False
        '
        'TxtSollaText3
        '
        Me.TxtSollaText3.AcceptsReturn = True
        Me.TxtSollaText3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollaText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollaText3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollaText3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollaText3.Location = New System.Drawing.Point(166, 244)
        Me.TxtSollaText3.MaxLength = 15
        Me.TxtSollaText3.Name = "TxtSollaText3"
        Me.TxtSollaText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollaText3.Size = New System.Drawing.Size(136, 27)
        Me.TxtSollaText3.TabIndex = 6
        '
        'TxtSollaText2
        '
        Me.TxtSollaText2.AcceptsReturn = True
        Me.TxtSollaText2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollaText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollaText2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollaText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollaText2.Location = New System.Drawing.Point(168, 216)
        Me.TxtSollaText2.MaxLength = 15
        Me.TxtSollaText2.Name = "TxtSollaText2"
        Me.TxtSollaText2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollaText2.Size = New System.Drawing.Size(134, 27)
        Me.TxtSollaText2.TabIndex = 5
        '
        'TxtSollaText1
        '
        Me.TxtSollaText1.AcceptsReturn = True
        Me.TxtSollaText1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollaText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollaText1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollaText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollaText1.Location = New System.Drawing.Point(168, 182)
        Me.TxtSollaText1.MaxLength = 15
        Me.TxtSollaText1.Name = "TxtSollaText1"
        Me.TxtSollaText1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollaText1.Size = New System.Drawing.Size(134, 27)
        Me.TxtSollaText1.TabIndex = 4
        '
        'LblSollaUeb1
        '
        Me.LblSollaUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollaUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaUeb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollaUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblSollaUeb1.Location = New System.Drawing.Point(12, 62)
        Me.LblSollaUeb1.Name = "LblSollaUeb1"
        Me.LblSollaUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaUeb1.Size = New System.Drawing.Size(589, 22)
        Me.LblSollaUeb1.TabIndex = 35
        Me.LblSollaUeb1.Text = "LblSollaUeb1"
        Me.LblSollaUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollaText3
        '
        Me.LblSollaText3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollaText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaText3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaText3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSollaText3.Location = New System.Drawing.Point(13, 248)
        Me.LblSollaText3.Name = "LblSollaText3"
        Me.LblSollaText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaText3.Size = New System.Drawing.Size(145, 22)
        Me.LblSollaText3.TabIndex = 33
        Me.LblSollaText3.Text = "Buchungstext "
        Me.LblSollaText3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollaAbMoHilfe
        '
        Me.LblSollaAbMoHilfe.BackColor = System.Drawing.Color.White
        Me.LblSollaAbMoHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaAbMoHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaAbMoHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollaAbMoHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollaAbMoHilfe.Location = New System.Drawing.Point(283, 154)
        Me.LblSollaAbMoHilfe.Name = "LblSollaAbMoHilfe"
        Me.LblSollaAbMoHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaAbMoHilfe.Size = New System.Drawing.Size(32, 23)
        Me.LblSollaAbMoHilfe.TabIndex = 18
        Me.LblSollaAbMoHilfe.Text = "?"
        Me.LblSollaAbMoHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollaDatumHilfe
        '
        Me.LblSollaDatumHilfe.BackColor = System.Drawing.Color.White
        Me.LblSollaDatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaDatumHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaDatumHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollaDatumHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollaDatumHilfe.Location = New System.Drawing.Point(283, 118)
        Me.LblSollaDatumHilfe.Name = "LblSollaDatumHilfe"
        Me.LblSollaDatumHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaDatumHilfe.Size = New System.Drawing.Size(32, 26)
        Me.LblSollaDatumHilfe.TabIndex = 17
        Me.LblSollaDatumHilfe.Text = "?"
        Me.LblSollaDatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollaText2
        '
        Me.LblSollaText2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollaText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaText2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollaText2.Location = New System.Drawing.Point(16, 216)
        Me.LblSollaText2.Name = "LblSollaText2"
        Me.LblSollaText2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaText2.Size = New System.Drawing.Size(142, 23)
        Me.LblSollaText2.TabIndex = 16
        Me.LblSollaText2.Text = "Buchungstext "
        Me.LblSollaText2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollaText1
        '
        Me.LblSollaText1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollaText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaText1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollaText1.Location = New System.Drawing.Point(12, 182)
        Me.LblSollaText1.Name = "LblSollaText1"
        Me.LblSollaText1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaText1.Size = New System.Drawing.Size(142, 23)
        Me.LblSollaText1.TabIndex = 15
        Me.LblSollaText1.Text = "Buchungstext "
        Me.LblSollaText1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollaAbMo
        '
        Me.LblSollaAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollaAbMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaAbMo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaAbMo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollaAbMo.Location = New System.Drawing.Point(0, 150)
        Me.LblSollaAbMo.Name = "LblSollaAbMo"
        Me.LblSollaAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaAbMo.Size = New System.Drawing.Size(163, 22)
        Me.LblSollaAbMo.TabIndex = 33
        Me.LblSollaAbMo.Text = "Abrechnungsmonat "
        Me.LblSollaAbMo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollaDatum
        '
        Me.LblSollaDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollaDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollaDatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollaDatum.Location = New System.Drawing.Point(12, 120)
        Me.LblSollaDatum.Name = "LblSollaDatum"
        Me.LblSollaDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollaDatum.Size = New System.Drawing.Size(146, 23)
        Me.LblSollaDatum.TabIndex = 26
        Me.LblSollaDatum.Text = "Buchungsdatum "
        Me.LblSollaDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPSollaDatum
        '
        Me.DTPSollaDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPSollaDatum.Location = New System.Drawing.Point(164, 120)
        Me.DTPSollaDatum.Name = "DTPSollaDatum"
        Me.DTPSollaDatum.Size = New System.Drawing.Size(113, 27)
        Me.DTPSollaDatum.TabIndex = 2
        '
        'DTPSollaAbMo
        '
        Me.DTPSollaAbMo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSollaAbMo.Location = New System.Drawing.Point(169, 150)
        Me.DTPSollaAbMo.Name = "DTPSollaAbMo"
        Me.DTPSollaAbMo.Size = New System.Drawing.Size(108, 27)
        Me.DTPSollaAbMo.TabIndex = 3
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
        'LblListViewAnzeigeEhtNr
        '
        Me.LblListViewAnzeigeEhtNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblListViewAnzeigeEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeEhtNr.ForeColor = System.Drawing.Color.Black
        Me.LblListViewAnzeigeEhtNr.Location = New System.Drawing.Point(16, 329)
        Me.LblListViewAnzeigeEhtNr.Name = "LblListViewAnzeigeEhtNr"
        Me.LblListViewAnzeigeEhtNr.Size = New System.Drawing.Size(300, 22)
        Me.LblListViewAnzeigeEhtNr.TabIndex = 41
        Me.LblListViewAnzeigeEhtNr.Text = "LblListViewAnzeigeEhtNr"
        Me.LblListViewAnzeigeEhtNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblListViewAnzeigeEhtNrHilfe
        '
        Me.LblListViewAnzeigeEhtNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeEhtNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeEhtNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeEhtNrHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblListViewAnzeigeEhtNrHilfe.Location = New System.Drawing.Point(321, 329)
        Me.LblListViewAnzeigeEhtNrHilfe.Name = "LblListViewAnzeigeEhtNrHilfe"
        Me.LblListViewAnzeigeEhtNrHilfe.Size = New System.Drawing.Size(39, 22)
        Me.LblListViewAnzeigeEhtNrHilfe.TabIndex = 42
        Me.LblListViewAnzeigeEhtNrHilfe.Text = "?"
        Me.LblListViewAnzeigeEhtNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollaFertig
        '
        Me.LblSollaFertig.BackColor = System.Drawing.Color.White
        Me.LblSollaFertig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollaFertig.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollaFertig.Location = New System.Drawing.Point(312, 278)
        Me.LblSollaFertig.Name = "LblSollaFertig"
        Me.LblSollaFertig.Size = New System.Drawing.Size(289, 24)
        Me.LblSollaFertig.TabIndex = 45
        Me.LblSollaFertig.Text = "Fertig"
        Me.LblSollaFertig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(16, 87)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(564, 25)
        Me.ListViewObjNr.TabIndex = 46
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeigeEhtNr
        '
        Me.ListViewAnzeigeEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeigeEhtNr.FullRowSelect = True
        Me.ListViewAnzeigeEhtNr.GridLines = True
        Me.ListViewAnzeigeEhtNr.HideSelection = False
        Me.ListViewAnzeigeEhtNr.Location = New System.Drawing.Point(16, 354)
        Me.ListViewAnzeigeEhtNr.MultiSelect = False
        Me.ListViewAnzeigeEhtNr.Name = "ListViewAnzeigeEhtNr"
        Me.ListViewAnzeigeEhtNr.Size = New System.Drawing.Size(878, 102)
        Me.ListViewAnzeigeEhtNr.TabIndex = 221
        Me.ListViewAnzeigeEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeigeEhtNr.View = System.Windows.Forms.View.Details
        '
        'LblListViewObjNrHilfe
        '
        Me.LblListViewObjNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewObjNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewObjNrHilfe.Location = New System.Drawing.Point(586, 94)
        Me.LblListViewObjNrHilfe.Name = "LblListViewObjNrHilfe"
        Me.LblListViewObjNrHilfe.Size = New System.Drawing.Size(51, 18)
        Me.LblListViewObjNrHilfe.TabIndex = 222
        Me.LblListViewObjNrHilfe.Text = "?"
        Me.LblListViewObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAnzeigeNeu
        '
        Me.ButtonAnzeigeNeu.BackColor = System.Drawing.Color.White
        Me.ButtonAnzeigeNeu.ForeColor = System.Drawing.Color.Black
        Me.ButtonAnzeigeNeu.Location = New System.Drawing.Point(321, 118)
        Me.ButtonAnzeigeNeu.Name = "ButtonAnzeigeNeu"
        Me.ButtonAnzeigeNeu.Size = New System.Drawing.Size(115, 29)
        Me.ButtonAnzeigeNeu.TabIndex = 223
        Me.ButtonAnzeigeNeu.Text = "Anzeige neu"
        Me.ButtonAnzeigeNeu.UseVisualStyleBackColor = False
        '
        'ListViewBuTexte
        '
        Me.ListViewBuTexte.FullRowSelect = True
        Me.ListViewBuTexte.GridLines = True
        Me.ListViewBuTexte.HideSelection = False
        Me.ListViewBuTexte.Location = New System.Drawing.Point(315, 182)
        Me.ListViewBuTexte.MultiSelect = False
        Me.ListViewBuTexte.Name = "ListViewBuTexte"
        Me.ListViewBuTexte.Size = New System.Drawing.Size(286, 27)
        Me.ListViewBuTexte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewBuTexte.TabIndex = 224
        Me.ListViewBuTexte.UseCompatibleStateImageBehavior = False
        Me.ListViewBuTexte.View = System.Windows.Forms.View.Details
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PSolla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(963, 456)
        Me.Controls.Add(Me.ListViewBuTexte)
        Me.Controls.Add(Me.ButtonAnzeigeNeu)
        Me.Controls.Add(Me.LblListViewObjNrHilfe)
        Me.Controls.Add(Me.ListViewAnzeigeEhtNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblSollaFertig)
        Me.Controls.Add(Me.LblListViewAnzeigeEhtNrHilfe)
        Me.Controls.Add(Me.LblListViewAnzeigeEhtNr)
        Me.Controls.Add(Me.DTPSollaAbMo)
        Me.Controls.Add(Me.DTPSollaDatum)
        Me.Controls.Add(Me.ButtonSollaStart)
        Me.Controls.Add(Me.TxtSollaText3)
        Me.Controls.Add(Me.TxtSollaText2)
        Me.Controls.Add(Me.TxtSollaText1)
        Me.Controls.Add(Me.LblSollaUeb1)
        Me.Controls.Add(Me.LblSollaText3)
        Me.Controls.Add(Me.LblSollaAbMoHilfe)
        Me.Controls.Add(Me.LblSollaDatumHilfe)
        Me.Controls.Add(Me.LblSollaText2)
        Me.Controls.Add(Me.LblSollaText1)
        Me.Controls.Add(Me.LblSollaAbMo)
        Me.Controls.Add(Me.LblSollaDatum)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(192, 182)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PSolla"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSolla  automatische Sollstellung für alle Wohnungen dieses Hauses"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
