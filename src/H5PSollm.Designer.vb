Partial Class H5PSollm
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PSollm))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuSollmDruckStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSollmEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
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
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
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
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonSollmSp = New System.Windows.Forms.Button
        Me.TxtSollmText3 = New System.Windows.Forms.TextBox
        Me.TxtSollmMGSMiete = New System.Windows.Forms.TextBox
        Me.TxtSollmMNK = New System.Windows.Forms.TextBox
        Me.TxtSollmMKMiete = New System.Windows.Forms.TextBox
        Me.TxtSollmENK = New System.Windows.Forms.TextBox
        Me.TxtSollmText2 = New System.Windows.Forms.TextBox
        Me.TxtSollmText1 = New System.Windows.Forms.TextBox
        Me.LblSollmUeb1 = New System.Windows.Forms.Label
        Me.LblSollmMGSMiete = New System.Windows.Forms.Label
        Me.LblSollmAbMoHilfe = New System.Windows.Forms.Label
        Me.LblSollmDatumHilfe = New System.Windows.Forms.Label
        Me.LblSollmSummeBetr = New System.Windows.Forms.Label
        Me.LblSollmSummeText = New System.Windows.Forms.Label
        Me.LblSollmMNK = New System.Windows.Forms.Label
        Me.LblSollmMKMiete = New System.Windows.Forms.Label
        Me.LblSollmENK = New System.Windows.Forms.Label
        Me.LblSollmText1 = New System.Windows.Forms.Label
        Me.LblSollmAbMo = New System.Windows.Forms.Label
        Me.LblSollmDatum = New System.Windows.Forms.Label
        Me.DTPSollmDatum = New System.Windows.Forms.DateTimePicker
        Me.DTPSollmAbMo = New System.Windows.Forms.DateTimePicker
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.LblSollmSpEnde = New System.Windows.Forms.Label
        Me.TxtSollmERueck1 = New System.Windows.Forms.TextBox
        Me.TxtSollmERueck2 = New System.Windows.Forms.TextBox
        Me.TxtSollmERueck3 = New System.Windows.Forms.TextBox
        Me.TxtSollmERueck4 = New System.Windows.Forms.TextBox
        Me.LblSollmERueck1 = New System.Windows.Forms.Label
        Me.LblSollmERueck2 = New System.Windows.Forms.Label
        Me.LblSollmERueck3 = New System.Windows.Forms.Label
        Me.LblSollmERueck4 = New System.Windows.Forms.Label
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.ListViewAnzeige = New System.Windows.Forms.ListView
        Me.LblSollmText2 = New System.Windows.Forms.Label
        Me.LblSollmText3 = New System.Windows.Forms.Label
        Me.ListViewBuTexte = New System.Windows.Forms.ListView
        Me.ButtonSollmAbbruch = New System.Windows.Forms.Button
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSollmDruckStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuSollmEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 26)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(938, 26)
        Me.MenuStrip2.TabIndex = 36
        '
        'MnuSollmDruckStart
        '
        Me.MnuSollmDruckStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator36, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator38, Me.Drucken})
        Me.MnuSollmDruckStart.Name = "MnuSollmDruckStart"
        Me.MnuSollmDruckStart.Size = New System.Drawing.Size(170, 22)
        Me.MnuSollmDruckStart.Text = "Sollstellungen drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(183, 6)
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
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(183, 6)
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
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 22)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(237, 22)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(238, 22)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Wohnung anzeigen"
        '
        'MnuSollmEnde
        '
        Me.MnuSollmEnde.Name = "MnuSollmEnde"
        Me.MnuSollmEnde.Size = New System.Drawing.Size(54, 22)
        Me.MnuSollmEnde.Text = "Ende"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(695, 26)
        Me.MenuStrip1.TabIndex = 39
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStWordgO, Me.ToolStripSeparator1, Me.MnuStTermigO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 22)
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator42, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator11, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 22)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator2, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator6, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 22)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(192, 6)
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
        Me.MnuAbr.Size = New System.Drawing.Size(74, 22)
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 22)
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
        Me.MnuSichSich2.Text = "MuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator3, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 22)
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
        'ButtonSollmSp
        '
        Me.ButtonSollmSp.BackColor = System.Drawing.Color.White
        Me.ButtonSollmSp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonSollmSp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonSollmSp.Location = New System.Drawing.Point(129, 478)
        Me.ButtonSollmSp.Name = "ButtonSollmSp"
        Me.ButtonSollmSp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSollmSp.Size = New System.Drawing.Size(100, 25)
        Me.ButtonSollmSp.TabIndex = 18
        Me.ButtonSollmSp.Text = "&speichern "
        Me.ButtonSollmSp.UseVisualStyleBackColor = False
        '
        'TxtSollmText3
        '
        Me.TxtSollmText3.AcceptsReturn = True
        Me.TxtSollmText3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollmText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmText3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmText3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmText3.Location = New System.Drawing.Point(134, 203)
        Me.TxtSollmText3.MaxLength = 15
        Me.TxtSollmText3.Name = "TxtSollmText3"
        Me.TxtSollmText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmText3.Size = New System.Drawing.Size(95, 25)
        Me.TxtSollmText3.TabIndex = 8
        '
        'TxtSollmMGSMiete
        '
        Me.TxtSollmMGSMiete.AcceptsReturn = True
        Me.TxtSollmMGSMiete.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollmMGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmMGSMiete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmMGSMiete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmMGSMiete.Location = New System.Drawing.Point(132, 382)
        Me.TxtSollmMGSMiete.MaxLength = 21
        Me.TxtSollmMGSMiete.Name = "TxtSollmMGSMiete"
        Me.TxtSollmMGSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmMGSMiete.Size = New System.Drawing.Size(96, 25)
        Me.TxtSollmMGSMiete.TabIndex = 15
        Me.TxtSollmMGSMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmMNK
        '
        Me.TxtSollmMNK.AcceptsReturn = True
        Me.TxtSollmMNK.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollmMNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmMNK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmMNK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmMNK.Location = New System.Drawing.Point(131, 404)
        Me.TxtSollmMNK.MaxLength = 21
        Me.TxtSollmMNK.Name = "TxtSollmMNK"
        Me.TxtSollmMNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmMNK.Size = New System.Drawing.Size(96, 25)
        Me.TxtSollmMNK.TabIndex = 16
        Me.TxtSollmMNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmMKMiete
        '
        Me.TxtSollmMKMiete.AcceptsReturn = True
        Me.TxtSollmMKMiete.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollmMKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmMKMiete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmMKMiete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmMKMiete.Location = New System.Drawing.Point(131, 358)
        Me.TxtSollmMKMiete.MaxLength = 21
        Me.TxtSollmMKMiete.Name = "TxtSollmMKMiete"
        Me.TxtSollmMKMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmMKMiete.Size = New System.Drawing.Size(96, 25)
        Me.TxtSollmMKMiete.TabIndex = 14
        Me.TxtSollmMKMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmENK
        '
        Me.TxtSollmENK.AcceptsReturn = True
        Me.TxtSollmENK.BackColor = System.Drawing.Color.White
        Me.TxtSollmENK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmENK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmENK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmENK.Location = New System.Drawing.Point(132, 232)
        Me.TxtSollmENK.MaxLength = 21
        Me.TxtSollmENK.Name = "TxtSollmENK"
        Me.TxtSollmENK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmENK.Size = New System.Drawing.Size(96, 25)
        Me.TxtSollmENK.TabIndex = 9
        Me.TxtSollmENK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmText2
        '
        Me.TxtSollmText2.AcceptsReturn = True
        Me.TxtSollmText2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollmText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmText2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmText2.Location = New System.Drawing.Point(134, 182)
        Me.TxtSollmText2.MaxLength = 15
        Me.TxtSollmText2.Name = "TxtSollmText2"
        Me.TxtSollmText2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmText2.Size = New System.Drawing.Size(96, 25)
        Me.TxtSollmText2.TabIndex = 7
        '
        'TxtSollmText1
        '
        Me.TxtSollmText1.AcceptsReturn = True
        Me.TxtSollmText1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSollmText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmText1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSollmText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSollmText1.Location = New System.Drawing.Point(137, 161)
        Me.TxtSollmText1.MaxLength = 15
        Me.TxtSollmText1.Name = "TxtSollmText1"
        Me.TxtSollmText1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSollmText1.Size = New System.Drawing.Size(96, 25)
        Me.TxtSollmText1.TabIndex = 6
        '
        'LblSollmUeb1
        '
        Me.LblSollmUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblSollmUeb1.Location = New System.Drawing.Point(7, 60)
        Me.LblSollmUeb1.Name = "LblSollmUeb1"
        Me.LblSollmUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmUeb1.Size = New System.Drawing.Size(558, 20)
        Me.LblSollmUeb1.TabIndex = 35
        Me.LblSollmUeb1.Text = "LblSollmUeb1"
        Me.LblSollmUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollmMGSMiete
        '
        Me.LblSollmMGSMiete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmMGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmMGSMiete.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmMGSMiete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmMGSMiete.Location = New System.Drawing.Point(2, 384)
        Me.LblSollmMGSMiete.Name = "LblSollmMGSMiete"
        Me.LblSollmMGSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmMGSMiete.Size = New System.Drawing.Size(127, 17)
        Me.LblSollmMGSMiete.TabIndex = 29
        Me.LblSollmMGSMiete.Text = "Garage / Stellp. "
        Me.LblSollmMGSMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmAbMoHilfe
        '
        Me.LblSollmAbMoHilfe.BackColor = System.Drawing.Color.White
        Me.LblSollmAbMoHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmAbMoHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmAbMoHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollmAbMoHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmAbMoHilfe.Location = New System.Drawing.Point(240, 161)
        Me.LblSollmAbMoHilfe.Name = "LblSollmAbMoHilfe"
        Me.LblSollmAbMoHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmAbMoHilfe.Size = New System.Drawing.Size(27, 17)
        Me.LblSollmAbMoHilfe.TabIndex = 28
        Me.LblSollmAbMoHilfe.Text = "?"
        Me.LblSollmAbMoHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollmDatumHilfe
        '
        Me.LblSollmDatumHilfe.BackColor = System.Drawing.Color.White
        Me.LblSollmDatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmDatumHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmDatumHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSollmDatumHilfe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmDatumHilfe.Location = New System.Drawing.Point(253, 138)
        Me.LblSollmDatumHilfe.Name = "LblSollmDatumHilfe"
        Me.LblSollmDatumHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmDatumHilfe.Size = New System.Drawing.Size(29, 17)
        Me.LblSollmDatumHilfe.TabIndex = 27
        Me.LblSollmDatumHilfe.Text = "?"
        Me.LblSollmDatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSollmSummeBetr
        '
        Me.LblSollmSummeBetr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmSummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmSummeBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmSummeBetr.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblSollmSummeBetr.Location = New System.Drawing.Point(134, 442)
        Me.LblSollmSummeBetr.Name = "LblSollmSummeBetr"
        Me.LblSollmSummeBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmSummeBetr.Size = New System.Drawing.Size(96, 21)
        Me.LblSollmSummeBetr.TabIndex = 18
        Me.LblSollmSummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmSummeText
        '
        Me.LblSollmSummeText.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmSummeText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmSummeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmSummeText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmSummeText.Location = New System.Drawing.Point(4, 442)
        Me.LblSollmSummeText.Name = "LblSollmSummeText"
        Me.LblSollmSummeText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmSummeText.Size = New System.Drawing.Size(129, 22)
        Me.LblSollmSummeText.TabIndex = 26
        Me.LblSollmSummeText.Text = "Summe EUR "
        Me.LblSollmSummeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmMNK
        '
        Me.LblSollmMNK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmMNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmMNK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmMNK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmMNK.Location = New System.Drawing.Point(0, 407)
        Me.LblSollmMNK.Name = "LblSollmMNK"
        Me.LblSollmMNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmMNK.Size = New System.Drawing.Size(129, 21)
        Me.LblSollmMNK.TabIndex = 24
        Me.LblSollmMNK.Text = "Nebenkosten "
        Me.LblSollmMNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmMKMiete
        '
        Me.LblSollmMKMiete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmMKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmMKMiete.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmMKMiete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmMKMiete.Location = New System.Drawing.Point(11, 358)
        Me.LblSollmMKMiete.Name = "LblSollmMKMiete"
        Me.LblSollmMKMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmMKMiete.Size = New System.Drawing.Size(115, 24)
        Me.LblSollmMKMiete.TabIndex = 23
        Me.LblSollmMKMiete.Text = "Miete "
        Me.LblSollmMKMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmENK
        '
        Me.LblSollmENK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmENK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmENK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmENK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmENK.Location = New System.Drawing.Point(8, 235)
        Me.LblSollmENK.Name = "LblSollmENK"
        Me.LblSollmENK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmENK.Size = New System.Drawing.Size(123, 21)
        Me.LblSollmENK.TabIndex = 22
        Me.LblSollmENK.Text = "Woh.-Eigentümer NK "
        Me.LblSollmENK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmText1
        '
        Me.LblSollmText1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmText1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmText1.Location = New System.Drawing.Point(7, 161)
        Me.LblSollmText1.Name = "LblSollmText1"
        Me.LblSollmText1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmText1.Size = New System.Drawing.Size(126, 21)
        Me.LblSollmText1.TabIndex = 20
        Me.LblSollmText1.Text = "Buchungstext "
        Me.LblSollmText1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmAbMo
        '
        Me.LblSollmAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmAbMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmAbMo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmAbMo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmAbMo.Location = New System.Drawing.Point(1, 138)
        Me.LblSollmAbMo.Name = "LblSollmAbMo"
        Me.LblSollmAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmAbMo.Size = New System.Drawing.Size(144, 17)
        Me.LblSollmAbMo.TabIndex = 19
        Me.LblSollmAbMo.Text = "Abrechnungsmonat "
        Me.LblSollmAbMo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmDatum
        '
        Me.LblSollmDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSollmDatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblSollmDatum.Location = New System.Drawing.Point(2, 113)
        Me.LblSollmDatum.Name = "LblSollmDatum"
        Me.LblSollmDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSollmDatum.Size = New System.Drawing.Size(134, 20)
        Me.LblSollmDatum.TabIndex = 17
        Me.LblSollmDatum.Text = "Buchungsdatum "
        Me.LblSollmDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPSollmDatum
        '
        Me.DTPSollmDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPSollmDatum.Location = New System.Drawing.Point(142, 109)
        Me.DTPSollmDatum.Name = "DTPSollmDatum"
        Me.DTPSollmDatum.Size = New System.Drawing.Size(96, 25)
        Me.DTPSollmDatum.TabIndex = 4
        '
        'DTPSollmAbMo
        '
        Me.DTPSollmAbMo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSollmAbMo.Location = New System.Drawing.Point(151, 133)
        Me.DTPSollmAbMo.Name = "DTPSollmAbMo"
        Me.DTPSollmAbMo.Size = New System.Drawing.Size(96, 25)
        Me.DTPSollmAbMo.TabIndex = 5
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
        'LblSollmSpEnde
        '
        Me.LblSollmSpEnde.BackColor = System.Drawing.Color.White
        Me.LblSollmSpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmSpEnde.Location = New System.Drawing.Point(129, 505)
        Me.LblSollmSpEnde.Name = "LblSollmSpEnde"
        Me.LblSollmSpEnde.Size = New System.Drawing.Size(126, 23)
        Me.LblSollmSpEnde.TabIndex = 45
        Me.LblSollmSpEnde.Text = "speichern Ende"
        Me.LblSollmSpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtSollmERueck1
        '
        Me.TxtSollmERueck1.BackColor = System.Drawing.Color.White
        Me.TxtSollmERueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmERueck1.Location = New System.Drawing.Point(131, 257)
        Me.TxtSollmERueck1.Name = "TxtSollmERueck1"
        Me.TxtSollmERueck1.Size = New System.Drawing.Size(89, 25)
        Me.TxtSollmERueck1.TabIndex = 10
        Me.TxtSollmERueck1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmERueck2
        '
        Me.TxtSollmERueck2.BackColor = System.Drawing.Color.White
        Me.TxtSollmERueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmERueck2.Location = New System.Drawing.Point(132, 283)
        Me.TxtSollmERueck2.Name = "TxtSollmERueck2"
        Me.TxtSollmERueck2.Size = New System.Drawing.Size(89, 25)
        Me.TxtSollmERueck2.TabIndex = 11
        Me.TxtSollmERueck2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmERueck3
        '
        Me.TxtSollmERueck3.BackColor = System.Drawing.Color.White
        Me.TxtSollmERueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmERueck3.Location = New System.Drawing.Point(132, 308)
        Me.TxtSollmERueck3.Name = "TxtSollmERueck3"
        Me.TxtSollmERueck3.Size = New System.Drawing.Size(89, 25)
        Me.TxtSollmERueck3.TabIndex = 12
        Me.TxtSollmERueck3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtSollmERueck4
        '
        Me.TxtSollmERueck4.BackColor = System.Drawing.Color.White
        Me.TxtSollmERueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSollmERueck4.Location = New System.Drawing.Point(134, 335)
        Me.TxtSollmERueck4.Name = "TxtSollmERueck4"
        Me.TxtSollmERueck4.Size = New System.Drawing.Size(89, 25)
        Me.TxtSollmERueck4.TabIndex = 13
        Me.TxtSollmERueck4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSollmERueck1
        '
        Me.LblSollmERueck1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmERueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmERueck1.Location = New System.Drawing.Point(2, 259)
        Me.LblSollmERueck1.Name = "LblSollmERueck1"
        Me.LblSollmERueck1.Size = New System.Drawing.Size(130, 21)
        Me.LblSollmERueck1.TabIndex = 50
        Me.LblSollmERueck1.Text = "LblSollmERueck1"
        Me.LblSollmERueck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmERueck2
        '
        Me.LblSollmERueck2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmERueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmERueck2.Location = New System.Drawing.Point(0, 283)
        Me.LblSollmERueck2.Name = "LblSollmERueck2"
        Me.LblSollmERueck2.Size = New System.Drawing.Size(132, 22)
        Me.LblSollmERueck2.TabIndex = 51
        Me.LblSollmERueck2.Text = "LblSollmERueck2"
        Me.LblSollmERueck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmERueck3
        '
        Me.LblSollmERueck3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmERueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmERueck3.Location = New System.Drawing.Point(4, 310)
        Me.LblSollmERueck3.Name = "LblSollmERueck3"
        Me.LblSollmERueck3.Size = New System.Drawing.Size(126, 22)
        Me.LblSollmERueck3.TabIndex = 52
        Me.LblSollmERueck3.Text = "LblSollmERueck3"
        Me.LblSollmERueck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmERueck4
        '
        Me.LblSollmERueck4.BackColor = System.Drawing.Color.White
        Me.LblSollmERueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmERueck4.Location = New System.Drawing.Point(2, 337)
        Me.LblSollmERueck4.Name = "LblSollmERueck4"
        Me.LblSollmERueck4.Size = New System.Drawing.Size(127, 18)
        Me.LblSollmERueck4.TabIndex = 53
        Me.LblSollmERueck4.Text = "LblSollmERueck4"
        Me.LblSollmERueck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(7, 83)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(108, 27)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(299, 84)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(108, 39)
        Me.ListViewEhtNr.TabIndex = 1
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(314, 207)
        Me.ListViewAnzeige.MultiSelect = False
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(410, 126)
        Me.ListViewAnzeige.TabIndex = 41
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'LblSollmText2
        '
        Me.LblSollmText2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmText2.Location = New System.Drawing.Point(8, 184)
        Me.LblSollmText2.Name = "LblSollmText2"
        Me.LblSollmText2.Size = New System.Drawing.Size(122, 17)
        Me.LblSollmText2.TabIndex = 2225
        Me.LblSollmText2.Text = "Buchungstext "
        Me.LblSollmText2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSollmText3
        '
        Me.LblSollmText3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSollmText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSollmText3.Location = New System.Drawing.Point(8, 210)
        Me.LblSollmText3.Name = "LblSollmText3"
        Me.LblSollmText3.Size = New System.Drawing.Size(121, 17)
        Me.LblSollmText3.TabIndex = 2226
        Me.LblSollmText3.Text = "Buchungstext "
        Me.LblSollmText3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListViewBuTexte
        '
        Me.ListViewBuTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewBuTexte.FullRowSelect = True
        Me.ListViewBuTexte.GridLines = True
        Me.ListViewBuTexte.HideSelection = False
        Me.ListViewBuTexte.Location = New System.Drawing.Point(314, 159)
        Me.ListViewBuTexte.MultiSelect = False
        Me.ListViewBuTexte.Name = "ListViewBuTexte"
        Me.ListViewBuTexte.Size = New System.Drawing.Size(121, 42)
        Me.ListViewBuTexte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewBuTexte.TabIndex = 2227
        Me.ListViewBuTexte.UseCompatibleStateImageBehavior = False
        Me.ListViewBuTexte.View = System.Windows.Forms.View.Details
        '
        'ButtonSollmAbbruch
        '
        Me.ButtonSollmAbbruch.BackColor = System.Drawing.Color.White
        Me.ButtonSollmAbbruch.Location = New System.Drawing.Point(12, 478)
        Me.ButtonSollmAbbruch.Name = "ButtonSollmAbbruch"
        Me.ButtonSollmAbbruch.Size = New System.Drawing.Size(103, 23)
        Me.ButtonSollmAbbruch.TabIndex = 2228
        Me.ButtonSollmAbbruch.Text = "Abbruch"
        Me.ButtonSollmAbbruch.UseVisualStyleBackColor = False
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
        'H5PSollm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(973, 536)
        Me.Controls.Add(Me.ButtonSollmAbbruch)
        Me.Controls.Add(Me.ListViewBuTexte)
        Me.Controls.Add(Me.LblSollmText3)
        Me.Controls.Add(Me.LblSollmText2)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblSollmERueck4)
        Me.Controls.Add(Me.LblSollmERueck3)
        Me.Controls.Add(Me.LblSollmERueck2)
        Me.Controls.Add(Me.LblSollmERueck1)
        Me.Controls.Add(Me.TxtSollmERueck4)
        Me.Controls.Add(Me.TxtSollmERueck3)
        Me.Controls.Add(Me.TxtSollmERueck2)
        Me.Controls.Add(Me.TxtSollmERueck1)
        Me.Controls.Add(Me.LblSollmSpEnde)
        Me.Controls.Add(Me.DTPSollmAbMo)
        Me.Controls.Add(Me.DTPSollmDatum)
        Me.Controls.Add(Me.ButtonSollmSp)
        Me.Controls.Add(Me.TxtSollmText3)
        Me.Controls.Add(Me.TxtSollmMGSMiete)
        Me.Controls.Add(Me.TxtSollmMNK)
        Me.Controls.Add(Me.TxtSollmMKMiete)
        Me.Controls.Add(Me.TxtSollmENK)
        Me.Controls.Add(Me.TxtSollmText2)
        Me.Controls.Add(Me.TxtSollmText1)
        Me.Controls.Add(Me.LblSollmUeb1)
        Me.Controls.Add(Me.LblSollmMGSMiete)
        Me.Controls.Add(Me.LblSollmAbMoHilfe)
        Me.Controls.Add(Me.LblSollmDatumHilfe)
        Me.Controls.Add(Me.LblSollmSummeBetr)
        Me.Controls.Add(Me.LblSollmSummeText)
        Me.Controls.Add(Me.LblSollmMNK)
        Me.Controls.Add(Me.LblSollmMKMiete)
        Me.Controls.Add(Me.LblSollmENK)
        Me.Controls.Add(Me.LblSollmText1)
        Me.Controls.Add(Me.LblSollmAbMo)
        Me.Controls.Add(Me.LblSollmDatum)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(124, 134)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PSollm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSollm manuelle Sollstellung buchen"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
