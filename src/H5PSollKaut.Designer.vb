Partial Class H5PSollKaut
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PSollKaut))
    Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
    Me.MnuDruckStart = New System.Windows.Forms.ToolStripMenuItem()
    Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
    Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
    Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
    Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuSollKautEnde = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
    Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
    Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
    Me.LblSollKautUeb1 = New System.Windows.Forms.Label()
    Me.DTPSollKautDatum = New System.Windows.Forms.DateTimePicker()
    Me.LblSollKautDatum = New System.Windows.Forms.Label()
    Me.LblSollKautDatumHilfe = New System.Windows.Forms.Label()
    Me.LblSollKautBetr = New System.Windows.Forms.Label()
    Me.TxtSollKautBetr = New System.Windows.Forms.TextBox()
    Me.LblSollKautText1 = New System.Windows.Forms.Label()
    Me.LblSollKautText2 = New System.Windows.Forms.Label()
    Me.LblSollKautText3 = New System.Windows.Forms.Label()
    Me.TxtSollKautText1 = New System.Windows.Forms.TextBox()
    Me.TxtSollKautText2 = New System.Windows.Forms.TextBox()
    Me.TxtSollKautText3 = New System.Windows.Forms.TextBox()
    Me.ButtonSollKautSp = New System.Windows.Forms.Button()
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
    Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
    Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
    Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
    Me.LblSollKautSpEnde = New System.Windows.Forms.Label()
    Me.ListViewAnzeige = New System.Windows.Forms.ListView()
    Me.ListViewObjNr = New System.Windows.Forms.ListView()
    Me.ListViewEhtNr = New System.Windows.Forms.ListView()
    Me.LblListViewEhtNrHilfe = New System.Windows.Forms.Label()
    Me.ListViewBuTexte = New System.Windows.Forms.ListView()
    Me.ButtonSollKautAbbruch = New System.Windows.Forms.Button()
    Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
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
    Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDruckStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuSollKautEnde})
    Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
    Me.MenuStrip2.Name = "MenuStrip2"
    Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
    Me.MenuStrip2.ShowItemToolTips = True
    Me.MenuStrip2.Size = New System.Drawing.Size(843, 28)
    Me.MenuStrip2.TabIndex = 1
    Me.MenuStrip2.Text = "MenuStrip2"
    '
    'MnuDruckStart
    '
    Me.MnuDruckStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator39, Me.Druckvorschau, Me.ToolStripSeparator40, Me.Drucken})
    Me.MnuDruckStart.Name = "MnuDruckStart"
    Me.MnuDruckStart.Size = New System.Drawing.Size(170, 24)
    Me.MnuDruckStart.Text = "Sollstellungen drucken"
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
    'ToolStripSeparator39
    '
    Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
    Me.ToolStripSeparator39.Size = New System.Drawing.Size(183, 6)
    '
    'Druckvorschau
    '
    Me.Druckvorschau.Name = "Druckvorschau"
    Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
    Me.Druckvorschau.Text = "Druckvorschau"
    '
    'ToolStripSeparator40
    '
    Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
    Me.ToolStripSeparator40.Size = New System.Drawing.Size(183, 6)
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
    'MnuSollKautEnde
    '
    Me.MnuSollKautEnde.Name = "MnuSollKautEnde"
    Me.MnuSollKautEnde.Size = New System.Drawing.Size(54, 24)
    Me.MnuSollKautEnde.Text = "Ende"
    '
    'MenuStrip1
    '
    Me.MenuStrip1.AutoSize = False
    Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
    Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
    Me.MenuStrip1.ShowItemToolTips = True
    Me.MenuStrip1.Size = New System.Drawing.Size(843, 28)
    Me.MenuStrip1.TabIndex = 2
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'MnuSt
    '
    Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator1, Me.MnuStEht, Me.ToolStripSeparator2, Me.MnuStVKto, Me.ToolStripSeparator3, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator6, Me.MnuStTermigO, Me.ToolStripSeparator7, Me.MnuStWordgO, Me.ToolStripSeparator9})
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
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
    '
    'MnuStEht
    '
    Me.MnuStEht.Name = "MnuStEht"
    Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
    Me.MnuStEht.Text = "MnuStEht"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
    '
    'MnuStVKto
    '
    Me.MnuStVKto.Name = "MnuStVKto"
    Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
    Me.MnuStVKto.Text = "MnuStVKto"
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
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
    'ToolStripSeparator6
    '
    Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
    Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
    '
    'MnuStTermigO
    '
    Me.MnuStTermigO.Name = "MnuStTermigO"
    Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
    Me.MnuStTermigO.Text = "MnuStTermigO"
    '
    'ToolStripSeparator7
    '
    Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
    Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
    '
    'MnuStWordgO
    '
    Me.MnuStWordgO.Name = "MnuStWordgO"
    Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
    Me.MnuStWordgO.Text = "MnuStWordgO"
    '
    'ToolStripSeparator9
    '
    Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
    Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
    '
    'MnuBuch
    '
    Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator10, Me.MnuBuchSollO, Me.ToolStripSeparator11, Me.MnuBuchSollm, Me.ToolStripSeparator12, Me.MnuBuchSollKaut, Me.ToolStripSeparator13, Me.MnuBuchZahl, Me.ToolStripSeparator14, Me.MnuBuchLoe, Me.ToolStripSeparator17, Me.MnuBuchAltDatLoe})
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
    'ToolStripSeparator10
    '
    Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
    Me.ToolStripSeparator10.Size = New System.Drawing.Size(213, 6)
    '
    'MnuBuchSollO
    '
    Me.MnuBuchSollO.Name = "MnuBuchSollO"
    Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
    Me.MnuBuchSollO.Text = "MnuBuchSollO"
    '
    'ToolStripSeparator11
    '
    Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
    Me.ToolStripSeparator11.Size = New System.Drawing.Size(213, 6)
    '
    'MnuBuchSollm
    '
    Me.MnuBuchSollm.Name = "MnuBuchSollm"
    Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
    Me.MnuBuchSollm.Text = "MnuBuchSollm"
    '
    'ToolStripSeparator12
    '
    Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
    Me.ToolStripSeparator12.Size = New System.Drawing.Size(213, 6)
    '
    'MnuBuchSollKaut
    '
    Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
    Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
    Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
    '
    'ToolStripSeparator13
    '
    Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
    Me.ToolStripSeparator13.Size = New System.Drawing.Size(213, 6)
    '
    'MnuBuchZahl
    '
    Me.MnuBuchZahl.Name = "MnuBuchZahl"
    Me.MnuBuchZahl.Size = New System.Drawing.Size(216, 26)
    Me.MnuBuchZahl.Text = "MnuBuchZahl"
    '
    'ToolStripSeparator14
    '
    Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
    Me.ToolStripSeparator14.Size = New System.Drawing.Size(213, 6)
    '
    'MnuBuchLoe
    '
    Me.MnuBuchLoe.Name = "MnuBuchLoe"
    Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
    Me.MnuBuchLoe.Text = "MnuBuchLoe"
    '
    'MnuAus
    '
    Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator18, Me.MnuAusEinzM, Me.ToolStripSeparator19, Me.MnuAusEinzE, Me.ToolStripSeparator4, Me.MnuAusAusl, Me.ToolStripSeparator20, Me.MnuAusKaut, Me.ToolStripSeparator21, Me.MnuAusObjAu, Me.ToolStripSeparator22, Me.MnuAusEinUeb, Me.ToolStripSeparator23, Me.MnuAusVorSt, Me.ToolStripSeparator24, Me.MnuAusMWSt, Me.ToolStripSeparator25, Me.MnuAusKonto, Me.ToolStripSeparator26, Me.MnuAusSaldogO, Me.ToolStripSeparator27, Me.MnuAusSaldoaO, Me.ToolStripSeparator28, Me.MnuAusMahn, Me.ToolStripSeparator16, Me.MnuAusVermo})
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
    'ToolStripSeparator18
    '
    Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
    Me.ToolStripSeparator18.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusEinzM
    '
    Me.MnuAusEinzM.Name = "MnuAusEinzM"
    Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusEinzM.Text = "MnuAusEinzM"
    '
    'ToolStripSeparator19
    '
    Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
    Me.ToolStripSeparator19.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusEinzE
    '
    Me.MnuAusEinzE.Name = "MnuAusEinzE"
    Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusEinzE.Text = "MnuAusEinzE"
    '
    'ToolStripSeparator4
    '
    Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
    Me.ToolStripSeparator4.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusAusl
    '
    Me.MnuAusAusl.Name = "MnuAusAusl"
    Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusAusl.Text = "MnuAusAusl"
    '
    'ToolStripSeparator20
    '
    Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
    Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusKaut
    '
    Me.MnuAusKaut.Name = "MnuAusKaut"
    Me.MnuAusKaut.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusKaut.Text = "MnuAusKaut"
    '
    'ToolStripSeparator21
    '
    Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
    Me.ToolStripSeparator21.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusObjAu
    '
    Me.MnuAusObjAu.Name = "MnuAusObjAu"
    Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusObjAu.Text = "MnuAusObjAu"
    '
    'ToolStripSeparator22
    '
    Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
    Me.ToolStripSeparator22.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusEinUeb
    '
    Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
    Me.MnuAusEinUeb.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
    '
    'ToolStripSeparator23
    '
    Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
    Me.ToolStripSeparator23.Size = New System.Drawing.Size(192, 6)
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
    'MnuAusMWSt
    '
    Me.MnuAusMWSt.Name = "MnuAusMWSt"
    Me.MnuAusMWSt.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusMWSt.Text = "MnuAusMWSt"
    '
    'ToolStripSeparator25
    '
    Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
    Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusKonto
    '
    Me.MnuAusKonto.Name = "MnuAusKonto"
    Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusKonto.Text = "MnuAusKonto"
    '
    'ToolStripSeparator26
    '
    Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
    Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusSaldogO
    '
    Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
    Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
    '
    'ToolStripSeparator27
    '
    Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
    Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusSaldoaO
    '
    Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
    Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
    '
    'ToolStripSeparator28
    '
    Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
    Me.ToolStripSeparator28.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusMahn
    '
    Me.MnuAusMahn.Name = "MnuAusMahn"
    Me.MnuAusMahn.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusMahn.Text = "MnuAusMahn"
    '
    'ToolStripSeparator16
    '
    Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
    Me.ToolStripSeparator16.Size = New System.Drawing.Size(192, 6)
    '
    'MnuAusVermo
    '
    Me.MnuAusVermo.Name = "MnuAusVermo"
    Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
    Me.MnuAusVermo.Text = "MnuAusVermo"
    '
    'MnuAbr
    '
    Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator29, Me.MnuAbrAbr, Me.ToolStripSeparator30, Me.MnuAbrWPla})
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
    'ToolStripSeparator29
    '
    Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
    Me.ToolStripSeparator29.Size = New System.Drawing.Size(173, 6)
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
    Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator37, Me.MnuSichSich2})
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
    'ToolStripSeparator37
    '
    Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
    Me.ToolStripSeparator37.Size = New System.Drawing.Size(172, 6)
    '
    'MnuSichSich2
    '
    Me.MnuSichSich2.Name = "MnuSichSich2"
    Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
    Me.MnuSichSich2.Text = "MnuSichSich2"
    '
    'MnuAnsicht
    '
    Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator8, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator15, Me.MnuAnsichtBsFontMenus})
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
    'ToolStripSeparator8
    '
    Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
    Me.ToolStripSeparator8.Size = New System.Drawing.Size(327, 6)
    '
    'MnuAnsichtBsFontFelder
    '
    Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
    Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
    Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
    '
    'ToolStripSeparator15
    '
    Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
    Me.ToolStripSeparator15.Size = New System.Drawing.Size(327, 6)
    '
    'MnuAnsichtBsFontMenus
    '
    Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
    Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
    Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
    '
    'LblSollKautUeb1
    '
    Me.LblSollKautUeb1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.LblSollKautUeb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSollKautUeb1.ForeColor = System.Drawing.Color.Black
    Me.LblSollKautUeb1.Location = New System.Drawing.Point(13, 67)
    Me.LblSollKautUeb1.Name = "LblSollKautUeb1"
    Me.LblSollKautUeb1.Size = New System.Drawing.Size(723, 18)
    Me.LblSollKautUeb1.TabIndex = 3
    Me.LblSollKautUeb1.Text = "LblSollKautUeb1"
    Me.LblSollKautUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'DTPSollKautDatum
    '
    Me.DTPSollKautDatum.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DTPSollKautDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.DTPSollKautDatum.Location = New System.Drawing.Point(178, 153)
    Me.DTPSollKautDatum.Name = "DTPSollKautDatum"
    Me.DTPSollKautDatum.Size = New System.Drawing.Size(122, 27)
    Me.DTPSollKautDatum.TabIndex = 4
    '
    'LblSollKautDatum
    '
    Me.LblSollKautDatum.BackColor = System.Drawing.Color.WhiteSmoke
    Me.LblSollKautDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautDatum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSollKautDatum.Location = New System.Drawing.Point(12, 153)
    Me.LblSollKautDatum.Name = "LblSollKautDatum"
    Me.LblSollKautDatum.Size = New System.Drawing.Size(160, 23)
    Me.LblSollKautDatum.TabIndex = 11
    Me.LblSollKautDatum.Text = "Buchungsdatum "
    Me.LblSollKautDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'LblSollKautDatumHilfe
    '
    Me.LblSollKautDatumHilfe.BackColor = System.Drawing.Color.White
    Me.LblSollKautDatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautDatumHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSollKautDatumHilfe.Location = New System.Drawing.Point(305, 157)
    Me.LblSollKautDatumHilfe.Name = "LblSollKautDatumHilfe"
    Me.LblSollKautDatumHilfe.Size = New System.Drawing.Size(40, 22)
    Me.LblSollKautDatumHilfe.TabIndex = 12
    Me.LblSollKautDatumHilfe.Text = "?"
    Me.LblSollKautDatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'LblSollKautBetr
    '
    Me.LblSollKautBetr.BackColor = System.Drawing.Color.WhiteSmoke
    Me.LblSollKautBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautBetr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSollKautBetr.Location = New System.Drawing.Point(13, 249)
    Me.LblSollKautBetr.Name = "LblSollKautBetr"
    Me.LblSollKautBetr.Size = New System.Drawing.Size(162, 22)
    Me.LblSollKautBetr.TabIndex = 13
    Me.LblSollKautBetr.Text = "Betrag Kaution EUR "
    Me.LblSollKautBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TxtSollKautBetr
    '
    Me.TxtSollKautBetr.BackColor = System.Drawing.Color.White
    Me.TxtSollKautBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtSollKautBetr.Location = New System.Drawing.Point(180, 249)
    Me.TxtSollKautBetr.Name = "TxtSollKautBetr"
    Me.TxtSollKautBetr.Size = New System.Drawing.Size(110, 27)
    Me.TxtSollKautBetr.TabIndex = 8
    Me.TxtSollKautBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'LblSollKautText1
    '
    Me.LblSollKautText1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.LblSollKautText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautText1.Location = New System.Drawing.Point(34, 176)
    Me.LblSollKautText1.Name = "LblSollKautText1"
    Me.LblSollKautText1.Size = New System.Drawing.Size(138, 20)
    Me.LblSollKautText1.TabIndex = 15
    Me.LblSollKautText1.Text = "Buchungstext "
    Me.LblSollKautText1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'LblSollKautText2
    '
    Me.LblSollKautText2.BackColor = System.Drawing.Color.WhiteSmoke
    Me.LblSollKautText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautText2.Location = New System.Drawing.Point(38, 199)
    Me.LblSollKautText2.Name = "LblSollKautText2"
    Me.LblSollKautText2.Size = New System.Drawing.Size(136, 22)
    Me.LblSollKautText2.TabIndex = 16
    Me.LblSollKautText2.Text = "Buchungstext "
    Me.LblSollKautText2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'LblSollKautText3
    '
    Me.LblSollKautText3.BackColor = System.Drawing.Color.WhiteSmoke
    Me.LblSollKautText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautText3.Location = New System.Drawing.Point(51, 221)
    Me.LblSollKautText3.Name = "LblSollKautText3"
    Me.LblSollKautText3.Size = New System.Drawing.Size(123, 19)
    Me.LblSollKautText3.TabIndex = 17
    Me.LblSollKautText3.Text = "Buchungstext "
    Me.LblSollKautText3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TxtSollKautText1
    '
    Me.TxtSollKautText1.BackColor = System.Drawing.Color.White
    Me.TxtSollKautText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtSollKautText1.Location = New System.Drawing.Point(178, 176)
    Me.TxtSollKautText1.MaxLength = 15
    Me.TxtSollKautText1.Name = "TxtSollKautText1"
    Me.TxtSollKautText1.Size = New System.Drawing.Size(112, 27)
    Me.TxtSollKautText1.TabIndex = 5
    '
    'TxtSollKautText2
    '
    Me.TxtSollKautText2.BackColor = System.Drawing.Color.White
    Me.TxtSollKautText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtSollKautText2.Location = New System.Drawing.Point(178, 196)
    Me.TxtSollKautText2.MaxLength = 15
    Me.TxtSollKautText2.Name = "TxtSollKautText2"
    Me.TxtSollKautText2.Size = New System.Drawing.Size(112, 27)
    Me.TxtSollKautText2.TabIndex = 6
    '
    'TxtSollKautText3
    '
    Me.TxtSollKautText3.BackColor = System.Drawing.Color.White
    Me.TxtSollKautText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.TxtSollKautText3.Location = New System.Drawing.Point(180, 221)
    Me.TxtSollKautText3.MaxLength = 15
    Me.TxtSollKautText3.Name = "TxtSollKautText3"
    Me.TxtSollKautText3.Size = New System.Drawing.Size(110, 27)
    Me.TxtSollKautText3.TabIndex = 7
    '
    'ButtonSollKautSp
    '
    Me.ButtonSollKautSp.BackColor = System.Drawing.Color.White
    Me.ButtonSollKautSp.Location = New System.Drawing.Point(178, 277)
    Me.ButtonSollKautSp.Name = "ButtonSollKautSp"
    Me.ButtonSollKautSp.Size = New System.Drawing.Size(112, 23)
    Me.ButtonSollKautSp.TabIndex = 9
    Me.ButtonSollKautSp.Text = "speichern"
    Me.ButtonSollKautSp.UseVisualStyleBackColor = False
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
    'LblSollKautSpEnde
    '
    Me.LblSollKautSpEnde.BackColor = System.Drawing.Color.White
    Me.LblSollKautSpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblSollKautSpEnde.Location = New System.Drawing.Point(180, 309)
    Me.LblSollKautSpEnde.Name = "LblSollKautSpEnde"
    Me.LblSollKautSpEnde.Size = New System.Drawing.Size(131, 21)
    Me.LblSollKautSpEnde.TabIndex = 29
    Me.LblSollKautSpEnde.Text = "speichern Ende"
    Me.LblSollKautSpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ListViewAnzeige
    '
    Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ListViewAnzeige.FullRowSelect = True
    Me.ListViewAnzeige.GridLines = True
    Me.ListViewAnzeige.HideSelection = False
    Me.ListViewAnzeige.Location = New System.Drawing.Point(34, 346)
    Me.ListViewAnzeige.MultiSelect = False
    Me.ListViewAnzeige.Name = "ListViewAnzeige"
    Me.ListViewAnzeige.Size = New System.Drawing.Size(470, 51)
    Me.ListViewAnzeige.TabIndex = 30
    Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
    Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
    '
    'ListViewObjNr
    '
    Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ListViewObjNr.FullRowSelect = True
    Me.ListViewObjNr.GridLines = True
    Me.ListViewObjNr.HideSelection = False
    Me.ListViewObjNr.Location = New System.Drawing.Point(13, 95)
    Me.ListViewObjNr.Name = "ListViewObjNr"
    Me.ListViewObjNr.Size = New System.Drawing.Size(217, 37)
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
    Me.ListViewEhtNr.Location = New System.Drawing.Point(328, 95)
    Me.ListViewEhtNr.MultiSelect = False
    Me.ListViewEhtNr.Name = "ListViewEhtNr"
    Me.ListViewEhtNr.Size = New System.Drawing.Size(144, 37)
    Me.ListViewEhtNr.TabIndex = 1
    Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
    Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
    '
    'LblListViewEhtNrHilfe
    '
    Me.LblListViewEhtNrHilfe.BackColor = System.Drawing.Color.White
    Me.LblListViewEhtNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblListViewEhtNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblListViewEhtNrHilfe.Location = New System.Drawing.Point(477, 95)
    Me.LblListViewEhtNrHilfe.Name = "LblListViewEhtNrHilfe"
    Me.LblListViewEhtNrHilfe.Size = New System.Drawing.Size(35, 22)
    Me.LblListViewEhtNrHilfe.TabIndex = 33
    Me.LblListViewEhtNrHilfe.Text = "?"
    Me.LblListViewEhtNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ListViewBuTexte
    '
    Me.ListViewBuTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.ListViewBuTexte.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ListViewBuTexte.FullRowSelect = True
    Me.ListViewBuTexte.GridLines = True
    Me.ListViewBuTexte.HideSelection = False
    Me.ListViewBuTexte.Location = New System.Drawing.Point(363, 153)
    Me.ListViewBuTexte.Name = "ListViewBuTexte"
    Me.ListViewBuTexte.Size = New System.Drawing.Size(109, 63)
    Me.ListViewBuTexte.Sorting = System.Windows.Forms.SortOrder.Ascending
    Me.ListViewBuTexte.TabIndex = 34
    Me.ListViewBuTexte.UseCompatibleStateImageBehavior = False
    Me.ListViewBuTexte.View = System.Windows.Forms.View.Details
    '
    'ButtonSollKautAbbruch
    '
    Me.ButtonSollKautAbbruch.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ButtonSollKautAbbruch.Location = New System.Drawing.Point(51, 276)
    Me.ButtonSollKautAbbruch.Name = "ButtonSollKautAbbruch"
    Me.ButtonSollKautAbbruch.Size = New System.Drawing.Size(101, 23)
    Me.ButtonSollKautAbbruch.TabIndex = 35
    Me.ButtonSollKautAbbruch.Text = "Abbruch"
    Me.ButtonSollKautAbbruch.UseVisualStyleBackColor = True
    '
    'ToolStripSeparator17
    '
    Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
    Me.ToolStripSeparator17.Size = New System.Drawing.Size(213, 6)
    '
    'MnuBuchAltDatLoe
    '
    Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
    Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
    Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
    '
    'H5PSollKaut
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(843, 432)
    Me.Controls.Add(Me.ButtonSollKautAbbruch)
    Me.Controls.Add(Me.ListViewBuTexte)
    Me.Controls.Add(Me.LblListViewEhtNrHilfe)
    Me.Controls.Add(Me.ListViewEhtNr)
    Me.Controls.Add(Me.ListViewObjNr)
    Me.Controls.Add(Me.ListViewAnzeige)
    Me.Controls.Add(Me.LblSollKautSpEnde)
    Me.Controls.Add(Me.ButtonSollKautSp)
    Me.Controls.Add(Me.TxtSollKautText3)
    Me.Controls.Add(Me.TxtSollKautText2)
    Me.Controls.Add(Me.TxtSollKautText1)
    Me.Controls.Add(Me.LblSollKautText3)
    Me.Controls.Add(Me.LblSollKautText2)
    Me.Controls.Add(Me.LblSollKautText1)
    Me.Controls.Add(Me.TxtSollKautBetr)
    Me.Controls.Add(Me.LblSollKautBetr)
    Me.Controls.Add(Me.LblSollKautDatumHilfe)
    Me.Controls.Add(Me.LblSollKautDatum)
    Me.Controls.Add(Me.DTPSollKautDatum)
    Me.Controls.Add(Me.LblSollKautUeb1)
    Me.Controls.Add(Me.MenuStrip2)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MinimizeBox = False
    Me.Name = "H5PSollKaut"
    Me.Text = "H5PSollKaut  Sollstellung Kautionen"
    Me.MenuStrip2.ResumeLayout(False)
    Me.MenuStrip2.PerformLayout()
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
End Class
