Partial Class H5PSollO
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PSollO))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuSollODruckStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSollOEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.TxtSollOText3 = New System.Windows.Forms.TextBox()
        Me.ButtonSollOStart = New System.Windows.Forms.Button()
        Me.TxtSollOTextM = New System.Windows.Forms.TextBox()
        Me.TxtSollOTextE = New System.Windows.Forms.TextBox()
        Me.LblSollOText3 = New System.Windows.Forms.Label()
        Me.LblSollOTextM = New System.Windows.Forms.Label()
        Me.LblSollOTextE = New System.Windows.Forms.Label()
        Me.LblSollOAbMoHilfe = New System.Windows.Forms.Label()
        Me.LblSollODatumHilfe = New System.Windows.Forms.Label()
        Me.LblSollOAbMo = New System.Windows.Forms.Label()
        Me.LblSollODatum = New System.Windows.Forms.Label()
        Me.LblSollOUeb1 = New System.Windows.Forms.Label()
        Me.DTPSollODatum = New System.Windows.Forms.DateTimePicker()
        Me.DTPSollOAbMo = New System.Windows.Forms.DateTimePicker()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.LblListViewAnzeigeEhtNr = New System.Windows.Forms.Label()
        Me.LblSollOFertig = New System.Windows.Forms.Label()
        Me.ButtonSollOAnzNeuEhtNr = New System.Windows.Forms.Button()
        Me.ListViewAnzeigeEhtNr = New System.Windows.Forms.ListView()
        Me.LblListViewAnzeigeEhtNrHilfe = New System.Windows.Forms.Label()
        Me.ListViewBuTexte = New System.Windows.Forms.ListView()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSollODruckStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuSollOEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(960, 28)
        Me.MenuStrip2.TabIndex = 25
        '
        'MnuSollODruckStart
        '
        Me.MnuSollODruckStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuSollODruckStart.Name = "MnuSollODruckStart"
        Me.MnuSollODruckStart.Size = New System.Drawing.Size(170, 24)
        Me.MnuSollODruckStart.Text = "Sollstellungen drucken"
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
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 24)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(237, 24)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(238, 24)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Wohnung anzeigen"
        '
        'MnuSollOEnde
        '
        Me.MnuSollOEnde.Name = "MnuSollOEnde"
        Me.MnuSollOEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuSollOEnde.Text = "Ende"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(942, 28)
        Me.MenuStrip1.TabIndex = 28
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStWordgO, Me.ToolStripSeparator1, Me.MnuStTermigO})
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
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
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
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator40, Me.MnuBuchSollKaut, Me.ToolStripSeparator14, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator11, Me.MnuBuchAltDatLoe})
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
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator26, Me.MnuAusEinzM, Me.ToolStripSeparator27, Me.MnuAusEinzE, Me.ToolStripSeparator2, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator6, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 24)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldoagO"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaaO"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(200, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(203, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator31, Me.MnuAbrAbr, Me.ToolStripSeparator30, Me.MnuAbrWPla})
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 24)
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
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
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
        'TxtSollOText3
        '
        Me.TxtSollOText3.AcceptsReturn = True
        Me.TxtSollOText3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollOText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollOText3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollOText3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollOText3.Location = New System.Drawing.Point(183, 294)
        Me.TxtSollOText3.MaxLength = 15
        Me.TxtSollOText3.Multiline = True
        Me.TxtSollOText3.Name = "TxtSollOText3"
        Me.TxtSollOText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollOText3.Size = New System.Drawing.Size(143, 25)
        Me.TxtSollOText3.TabIndex = 4
        '
        'ButtonSollOStart
        '
        Me.ButtonSollOStart.BackColor = System.Drawing.Color.White
        Me.ButtonSollOStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonSollOStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonSollOStart.Location = New System.Drawing.Point(12, 339)
        Me.ButtonSollOStart.Name = "ButtonSollOStart"
        Me.ButtonSollOStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSollOStart.Size = New System.Drawing.Size(305, 25)
        Me.ButtonSollOStart.TabIndex = 5
        Me.ButtonSollOStart.Text = "Start der Sollstellung für alle Häuser"
        Me.ButtonSollOStart.UseVisualStyleBackColor = False
        '
        'TxtSollOTextM
        '
        Me.TxtSollOTextM.AcceptsReturn = True
        Me.TxtSollOTextM.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollOTextM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollOTextM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollOTextM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollOTextM.Location = New System.Drawing.Point(183, 245)
        Me.TxtSollOTextM.MaxLength = 15
        Me.TxtSollOTextM.Multiline = True
        Me.TxtSollOTextM.Name = "TxtSollOTextM"
        Me.TxtSollOTextM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollOTextM.Size = New System.Drawing.Size(143, 38)
        Me.TxtSollOTextM.TabIndex = 3
        '
        'TxtSollOTextE
        '
        Me.TxtSollOTextE.AcceptsReturn = True
        Me.TxtSollOTextE.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollOTextE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollOTextE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollOTextE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollOTextE.Location = New System.Drawing.Point(184, 198)
        Me.TxtSollOTextE.MaxLength = 15
        Me.TxtSollOTextE.Multiline = True
        Me.TxtSollOTextE.Name = "TxtSollOTextE"
        Me.TxtSollOTextE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollOTextE.Size = New System.Drawing.Size(143, 39)
        Me.TxtSollOTextE.TabIndex = 2
        '
        'LblSollOText3
        '
        Me.LblSollOText3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollOText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollOText3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollOText3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSollOText3.Location = New System.Drawing.Point(0, 294)
        Me.LblSollOText3.Name = "LblSollOText3"
        Me.LblSollOText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollOText3.Size = New System.Drawing.Size(176, 42)
        Me.LblSollOText3.TabIndex = 21
        Me.LblSollOText3.Text = "Buchungstext für Mieter und Woh.-Eigent." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblSollOText3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollOTextM
        '
        Me.LblSollOTextM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollOTextM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollOTextM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollOTextM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollOTextM.Location = New System.Drawing.Point(12, 245)
        Me.LblSollOTextM.Name = "LblSollOTextM"
        Me.LblSollOTextM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollOTextM.Size = New System.Drawing.Size(165, 38)
        Me.LblSollOTextM.TabIndex = 12
        Me.LblSollOTextM.Text = "Buchungstext, nur für Mieter"
        Me.LblSollOTextM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollOTextE
        '
        Me.LblSollOTextE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollOTextE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollOTextE.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollOTextE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollOTextE.Location = New System.Drawing.Point(12, 198)
        Me.LblSollOTextE.Name = "LblSollOTextE"
        Me.LblSollOTextE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollOTextE.Size = New System.Drawing.Size(166, 39)
        Me.LblSollOTextE.TabIndex = 11
        Me.LblSollOTextE.Text = "Buchungstext, nur für Woh.-Eigentümer"
        Me.LblSollOTextE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollOAbMoHilfe
        '
        Me.LblSollOAbMoHilfe.BackColor = System.Drawing.Color.White
        Me.LblSollOAbMoHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollOAbMoHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollOAbMoHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollOAbMoHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollOAbMoHilfe.Location = New System.Drawing.Point(297, 170)
        Me.LblSollOAbMoHilfe.Name = "LblSollOAbMoHilfe"
        Me.LblSollOAbMoHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollOAbMoHilfe.Size = New System.Drawing.Size(29, 21)
        Me.LblSollOAbMoHilfe.TabIndex = 10
        Me.LblSollOAbMoHilfe.Text = "?"
        Me.LblSollOAbMoHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollODatumHilfe
        '
        Me.LblSollODatumHilfe.BackColor = System.Drawing.Color.White
        Me.LblSollODatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollODatumHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollODatumHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollODatumHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollODatumHilfe.Location = New System.Drawing.Point(297, 139)
        Me.LblSollODatumHilfe.Name = "LblSollODatumHilfe"
        Me.LblSollODatumHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollODatumHilfe.Size = New System.Drawing.Size(32, 21)
        Me.LblSollODatumHilfe.TabIndex = 9
        Me.LblSollODatumHilfe.Text = "?"
        Me.LblSollODatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollOAbMo
        '
        Me.LblSollOAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollOAbMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollOAbMo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollOAbMo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollOAbMo.Location = New System.Drawing.Point(12, 170)
        Me.LblSollOAbMo.Name = "LblSollOAbMo"
        Me.LblSollOAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollOAbMo.Size = New System.Drawing.Size(166, 21)
        Me.LblSollOAbMo.TabIndex = 8
        Me.LblSollOAbMo.Text = "Abrechnungsmonat "
        Me.LblSollOAbMo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollODatum
        '
        Me.LblSollODatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollODatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollODatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollODatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollODatum.Location = New System.Drawing.Point(12, 136)
        Me.LblSollODatum.Name = "LblSollODatum"
        Me.LblSollODatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollODatum.Size = New System.Drawing.Size(164, 22)
        Me.LblSollODatum.TabIndex = 20
        Me.LblSollODatum.Text = "Buchungsdatum "
        Me.LblSollODatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollOUeb1
        '
        Me.LblSollOUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollOUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollOUeb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollOUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblSollOUeb1.Location = New System.Drawing.Point(12, 65)
        Me.LblSollOUeb1.Name = "LblSollOUeb1"
        Me.LblSollOUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollOUeb1.Size = New System.Drawing.Size(930, 22)
        Me.LblSollOUeb1.TabIndex = 19
        Me.LblSollOUeb1.Text = "LblSollOUeb1 "
        Me.LblSollOUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPSollODatum
        '
        Me.DTPSollODatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPSollODatum.Location = New System.Drawing.Point(183, 136)
        Me.DTPSollODatum.Name = "DTPSollODatum"
        Me.DTPSollODatum.Size = New System.Drawing.Size(108, 25)
        Me.DTPSollODatum.TabIndex = 0
        '
        'DTPSollOAbMo
        '
        Me.DTPSollOAbMo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSollOAbMo.Location = New System.Drawing.Point(183, 167)
        Me.DTPSollOAbMo.Name = "DTPSollOAbMo"
        Me.DTPSollOAbMo.Size = New System.Drawing.Size(108, 25)
        Me.DTPSollOAbMo.TabIndex = 1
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
        Me.LblListViewAnzeigeEhtNr.Location = New System.Drawing.Point(15, 367)
        Me.LblListViewAnzeigeEhtNr.Name = "LblListViewAnzeigeEhtNr"
        Me.LblListViewAnzeigeEhtNr.Size = New System.Drawing.Size(221, 21)
        Me.LblListViewAnzeigeEhtNr.TabIndex = 29
        Me.LblListViewAnzeigeEhtNr.Text = "LblListViewAnzeigeEhtNr"
        Me.LblListViewAnzeigeEhtNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSollOFertig
        '
        Me.LblSollOFertig.BackColor = System.Drawing.Color.White
        Me.LblSollOFertig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollOFertig.Location = New System.Drawing.Point(335, 341)
        Me.LblSollOFertig.Name = "LblSollOFertig"
        Me.LblSollOFertig.Size = New System.Drawing.Size(305, 23)
        Me.LblSollOFertig.TabIndex = 32
        Me.LblSollOFertig.Text = "Fertig"
        Me.LblSollOFertig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonSollOAnzNeuEhtNr
        '
        Me.ButtonSollOAnzNeuEhtNr.BackColor = System.Drawing.Color.White
        Me.ButtonSollOAnzNeuEhtNr.Location = New System.Drawing.Point(335, 136)
        Me.ButtonSollOAnzNeuEhtNr.Name = "ButtonSollOAnzNeuEhtNr"
        Me.ButtonSollOAnzNeuEhtNr.Size = New System.Drawing.Size(106, 26)
        Me.ButtonSollOAnzNeuEhtNr.TabIndex = 34
        Me.ButtonSollOAnzNeuEhtNr.Text = "Anzeige neu"
        Me.ButtonSollOAnzNeuEhtNr.UseVisualStyleBackColor = False
        '
        'ListViewAnzeigeEhtNr
        '
        Me.ListViewAnzeigeEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeigeEhtNr.FullRowSelect = True
        Me.ListViewAnzeigeEhtNr.GridLines = True
        Me.ListViewAnzeigeEhtNr.HideSelection = False
        Me.ListViewAnzeigeEhtNr.Location = New System.Drawing.Point(15, 402)
        Me.ListViewAnzeigeEhtNr.MultiSelect = False
        Me.ListViewAnzeigeEhtNr.Name = "ListViewAnzeigeEhtNr"
        Me.ListViewAnzeigeEhtNr.Size = New System.Drawing.Size(221, 52)
        Me.ListViewAnzeigeEhtNr.TabIndex = 35
        Me.ListViewAnzeigeEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeigeEhtNr.View = System.Windows.Forms.View.Details
        '
        'LblListViewAnzeigeEhtNrHilfe
        '
        Me.LblListViewAnzeigeEhtNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeEhtNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeEhtNrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeEhtNrHilfe.Location = New System.Drawing.Point(231, 367)
        Me.LblListViewAnzeigeEhtNrHilfe.Name = "LblListViewAnzeigeEhtNrHilfe"
        Me.LblListViewAnzeigeEhtNrHilfe.Size = New System.Drawing.Size(51, 21)
        Me.LblListViewAnzeigeEhtNrHilfe.TabIndex = 36
        Me.LblListViewAnzeigeEhtNrHilfe.Text = "?"
        Me.LblListViewAnzeigeEhtNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewBuTexte
        '
        Me.ListViewBuTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewBuTexte.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBuTexte.FullRowSelect = True
        Me.ListViewBuTexte.GridLines = True
        Me.ListViewBuTexte.HideSelection = False
        Me.ListViewBuTexte.Location = New System.Drawing.Point(345, 198)
        Me.ListViewBuTexte.Name = "ListViewBuTexte"
        Me.ListViewBuTexte.Size = New System.Drawing.Size(257, 39)
        Me.ListViewBuTexte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewBuTexte.TabIndex = 38
        Me.ListViewBuTexte.UseCompatibleStateImageBehavior = False
        Me.ListViewBuTexte.View = System.Windows.Forms.View.Details
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PSollO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(969, 466)
        Me.Controls.Add(Me.ListViewBuTexte)
        Me.Controls.Add(Me.LblListViewAnzeigeEhtNrHilfe)
        Me.Controls.Add(Me.ListViewAnzeigeEhtNr)
        Me.Controls.Add(Me.ButtonSollOAnzNeuEhtNr)
        Me.Controls.Add(Me.LblSollOFertig)
        Me.Controls.Add(Me.LblListViewAnzeigeEhtNr)
        Me.Controls.Add(Me.DTPSollOAbMo)
        Me.Controls.Add(Me.DTPSollODatum)
        Me.Controls.Add(Me.TxtSollOText3)
        Me.Controls.Add(Me.ButtonSollOStart)
        Me.Controls.Add(Me.TxtSollOTextM)
        Me.Controls.Add(Me.TxtSollOTextE)
        Me.Controls.Add(Me.LblSollOText3)
        Me.Controls.Add(Me.LblSollOTextM)
        Me.Controls.Add(Me.LblSollOTextE)
        Me.Controls.Add(Me.LblSollOAbMoHilfe)
        Me.Controls.Add(Me.LblSollODatumHilfe)
        Me.Controls.Add(Me.LblSollOAbMo)
        Me.Controls.Add(Me.LblSollODatum)
        Me.Controls.Add(Me.LblSollOUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(155, 132)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PSollO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSollO  autom.  Sollstellung der lfd.  Zahlungen für alle Wohnungen"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
