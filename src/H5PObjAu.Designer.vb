Partial Class H5PObjAu
    Inherits System.Windows.Forms.Form

    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuObjAuLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuObjAuDruStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuObjAuEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSolla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusJour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusAusl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusMWSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupObjAuAnzeige As System.Windows.Forms.GroupBox
    Friend WithEvents RadioObjAuAlleKonten As System.Windows.Forms.RadioButton
    Friend WithEvents RadioObjAuEinKonto As System.Windows.Forms.RadioButton
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents LblObjAuUeb1 As System.Windows.Forms.Label
    Friend WithEvents GroupObjAuDatumAbMo As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonObjAuAbMoAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonObjAuDatumAnzNeu As System.Windows.Forms.Button
    Friend WithEvents LblObjAuAbMoBisHilfe As System.Windows.Forms.Label
    Friend WithEvents LblObjAuDatumBisHilfe As System.Windows.Forms.Label
    Friend WithEvents DTPObjAuAbMoBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblObjAuAbMoBis As System.Windows.Forms.Label
    Friend WithEvents DTPObjAuAbMoVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObjAuDatumBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblObjAuDatumBis As System.Windows.Forms.Label
    Friend WithEvents DTPObjAuDatumVon As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioObjAuAbMo As System.Windows.Forms.RadioButton
    Friend WithEvents RadioObjAuDatum As System.Windows.Forms.RadioButton
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents GroupWarnung As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonWarnungOK As System.Windows.Forms.Button
    Friend WithEvents LblWarnung4 As System.Windows.Forms.Label
    Friend WithEvents LblWarnung3 As System.Windows.Forms.Label
    Friend WithEvents LblWarnung2 As System.Windows.Forms.Label
    Friend WithEvents LblWarnung1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruStart1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckvorschau1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drucken1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruStartAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckvorschauAlle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenAlle As System.Windows.Forms.ToolStripMenuItem

    'Hinweis: Die folgende Prozedur ist für den Windows Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PObjAu))
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuObjAuLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuObjAuDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruStart1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Druckvorschau1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruStartAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenAlle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuObjAuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupObjAuAnzeige = New System.Windows.Forms.GroupBox()
        Me.RadioObjAuAlleKonten = New System.Windows.Forms.RadioButton()
        Me.RadioObjAuEinKonto = New System.Windows.Forms.RadioButton()
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView()
        Me.LblObjAuUeb1 = New System.Windows.Forms.Label()
        Me.GroupObjAuDatumAbMo = New System.Windows.Forms.GroupBox()
        Me.ButtonObjAuAbMoAnzNeu = New System.Windows.Forms.Button()
        Me.ButtonObjAuDatumAnzNeu = New System.Windows.Forms.Button()
        Me.LblObjAuAbMoBisHilfe = New System.Windows.Forms.Label()
        Me.LblObjAuDatumBisHilfe = New System.Windows.Forms.Label()
        Me.DTPObjAuAbMoBis = New System.Windows.Forms.DateTimePicker()
        Me.LblObjAuAbMoBis = New System.Windows.Forms.Label()
        Me.DTPObjAuAbMoVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPObjAuDatumBis = New System.Windows.Forms.DateTimePicker()
        Me.LblObjAuDatumBis = New System.Windows.Forms.Label()
        Me.DTPObjAuDatumVon = New System.Windows.Forms.DateTimePicker()
        Me.RadioObjAuAbMo = New System.Windows.Forms.RadioButton()
        Me.RadioObjAuDatum = New System.Windows.Forms.RadioButton()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.GroupWarnung = New System.Windows.Forms.GroupBox()
        Me.ButtonWarnungOK = New System.Windows.Forms.Button()
        Me.LblWarnung4 = New System.Windows.Forms.Label()
        Me.LblWarnung3 = New System.Windows.Forms.Label()
        Me.LblWarnung2 = New System.Windows.Forms.Label()
        Me.LblWarnung1 = New System.Windows.Forms.Label()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupObjAuAnzeige.SuspendLayout()
        Me.GroupObjAuDatumAbMo.SuspendLayout()
        Me.GroupWarnung.SuspendLayout()
        Me.SuspendLayout()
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
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuObjAuLoe, Me.MnuObjAuDruStart, Me.MnuAnzStObj, Me.MnuObjAuEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 29)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(840, 29)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'MnuObjAuLoe
        '
        Me.MnuObjAuLoe.Name = "MnuObjAuLoe"
        Me.MnuObjAuLoe.Size = New System.Drawing.Size(236, 25)
        Me.MnuObjAuLoe.Text = "markierte Zahlungen löschen"
        '
        'MnuObjAuDruStart
        '
        Me.MnuObjAuDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator46, Me.Druckerschrift, Me.ToolStripSeparator45, Me.DruStart1, Me.ToolStripSeparator44, Me.DruStartAlle})
        Me.MnuObjAuDruStart.Name = "MnuObjAuDruStart"
        Me.MnuObjAuDruStart.Size = New System.Drawing.Size(80, 25)
        Me.MnuObjAuDruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(390, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(387, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(390, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(387, 6)
        '
        'DruStart1
        '
        Me.DruStart1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Druckvorschau1, Me.ToolStripSeparator48, Me.Drucken1})
        Me.DruStart1.Name = "DruStart1"
        Me.DruStart1.Size = New System.Drawing.Size(390, 26)
        Me.DruStart1.Text = "nur das angezeigte Haus6-Konto drucken"
        '
        'Druckvorschau1
        '
        Me.Druckvorschau1.Name = "Druckvorschau1"
        Me.Druckvorschau1.Size = New System.Drawing.Size(195, 26)
        Me.Druckvorschau1.Text = "Druckvorschau"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(192, 6)
        '
        'Drucken1
        '
        Me.Drucken1.Name = "Drucken1"
        Me.Drucken1.Size = New System.Drawing.Size(195, 26)
        Me.Drucken1.Text = "drucken"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(387, 6)
        '
        'DruStartAlle
        '
        Me.DruStartAlle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauAlle, Me.ToolStripSeparator49, Me.DruckenAlle})
        Me.DruStartAlle.Name = "DruStartAlle"
        Me.DruStartAlle.Size = New System.Drawing.Size(390, 26)
        Me.DruStartAlle.Text = "alle Haus6-Konten drucken"
        '
        'DruckvorschauAlle
        '
        Me.DruckvorschauAlle.Name = "DruckvorschauAlle"
        Me.DruckvorschauAlle.Size = New System.Drawing.Size(195, 26)
        Me.DruckvorschauAlle.Text = "Druckvorschau"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(192, 6)
        '
        'DruckenAlle
        '
        Me.DruckenAlle.Name = "DruckenAlle"
        Me.DruckenAlle.Size = New System.Drawing.Size(195, 26)
        Me.DruckenAlle.Text = "drucken"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(229, 25)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuObjAuEnde
        '
        Me.MnuObjAuEnde.Name = "MnuObjAuEnde"
        Me.MnuObjAuEnde.Size = New System.Drawing.Size(59, 25)
        Me.MnuObjAuEnde.Text = "Ende"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(915, 29)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator30, Me.MnuStEht, Me.ToolStripSeparator31, Me.MnuStVKto, Me.ToolStripSeparator29, Me.MnuStAnw, Me.ToolStripSeparator27, Me.MnuStAnz, Me.ToolStripSeparator26, Me.MnuStTermigO, Me.ToolStripSeparator24, Me.MnuStWordgO, Me.ToolStripSeparator23})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(68, 25)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(196, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(193, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(196, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(193, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(196, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(193, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(196, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(193, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(196, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(193, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(196, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(193, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(196, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(193, 6)
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator22, Me.MnuBuchSollO, Me.ToolStripSeparator21, Me.MnuBuchSollm, Me.ToolStripSeparator20, Me.MnuBuchSollKaut, Me.ToolStripSeparator37, Me.MnuBuchZahl, Me.ToolStripSeparator19, Me.MnuBuchLoe, Me.ToolStripSeparator18, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(89, 25)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(224, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(224, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(224, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(224, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(224, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator15, Me.MnuAusEinzM, Me.ToolStripSeparator14, Me.MnuAusEinzE, Me.ToolStripSeparator1, Me.MnuAusAusl, Me.ToolStripSeparator13, Me.MnuAusKaut, Me.ToolStripSeparator12, Me.MnuAusObjAu, Me.ToolStripSeparator11, Me.MnuAusEinUeb, Me.ToolStripSeparator10, Me.MnuAusVorSt, Me.ToolStripSeparator9, Me.MnuAusMWSt, Me.ToolStripSeparator8, Me.MnuAusKonto, Me.ToolStripSeparator7, Me.MnuAusSaldogO, Me.ToolStripSeparator6, Me.MnuAusSaldoaO, Me.ToolStripSeparator5, Me.MnuAusMahn, Me.ToolStripSeparator17, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(81, 25)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(203, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(206, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator4, Me.MnuAbrAbr, Me.ToolStripSeparator3, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(79, 25)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(185, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(182, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(185, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(185, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator35, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(83, 25)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(186, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(183, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(186, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator2, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator16, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(77, 25)
        Me.MnuAnsicht.Text = "Ansicht"
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(357, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(357, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(354, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(357, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'GroupObjAuAnzeige
        '
        Me.GroupObjAuAnzeige.BackColor = System.Drawing.Color.White
        Me.GroupObjAuAnzeige.Controls.Add(Me.RadioObjAuAlleKonten)
        Me.GroupObjAuAnzeige.Controls.Add(Me.RadioObjAuEinKonto)
        Me.GroupObjAuAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupObjAuAnzeige.ForeColor = System.Drawing.Color.Black
        Me.GroupObjAuAnzeige.Location = New System.Drawing.Point(28, 193)
        Me.GroupObjAuAnzeige.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuAnzeige.Name = "GroupObjAuAnzeige"
        Me.GroupObjAuAnzeige.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuAnzeige.Size = New System.Drawing.Size(848, 51)
        Me.GroupObjAuAnzeige.TabIndex = 2
        Me.GroupObjAuAnzeige.TabStop = False
        Me.GroupObjAuAnzeige.Text = "Hier bestimmen Sie den Umfang der Anzeige"
        '
        'RadioObjAuAlleKonten
        '
        Me.RadioObjAuAlleKonten.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuAlleKonten.Location = New System.Drawing.Point(464, 21)
        Me.RadioObjAuAlleKonten.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuAlleKonten.Name = "RadioObjAuAlleKonten"
        Me.RadioObjAuAlleKonten.Size = New System.Drawing.Size(376, 30)
        Me.RadioObjAuAlleKonten.TabIndex = 4
        Me.RadioObjAuAlleKonten.Text = "Anzeige für alle angezeigten HAUS6-Konten "
        Me.RadioObjAuAlleKonten.UseVisualStyleBackColor = False
        '
        'RadioObjAuEinKonto
        '
        Me.RadioObjAuEinKonto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuEinKonto.Checked = True
        Me.RadioObjAuEinKonto.Location = New System.Drawing.Point(8, 25)
        Me.RadioObjAuEinKonto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuEinKonto.Name = "RadioObjAuEinKonto"
        Me.RadioObjAuEinKonto.Size = New System.Drawing.Size(367, 22)
        Me.RadioObjAuEinKonto.TabIndex = 3
        Me.RadioObjAuEinKonto.TabStop = True
        Me.RadioObjAuEinKonto.Text = "Anzeige für das markierte HAUS6-Konto"
        Me.RadioObjAuEinKonto.UseVisualStyleBackColor = False
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(428, 119)
        Me.ListViewVKtoNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(136, 65)
        Me.ListViewVKtoNr.TabIndex = 1
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        '
        'LblObjAuUeb1
        '
        Me.LblObjAuUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjAuUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblObjAuUeb1.Location = New System.Drawing.Point(18, 82)
        Me.LblObjAuUeb1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuUeb1.Name = "LblObjAuUeb1"
        Me.LblObjAuUeb1.Size = New System.Drawing.Size(850, 33)
        Me.LblObjAuUeb1.TabIndex = 5
        Me.LblObjAuUeb1.Text = "LblObjAuUeb1"
        Me.LblObjAuUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupObjAuDatumAbMo
        '
        Me.GroupObjAuDatumAbMo.BackColor = System.Drawing.Color.White
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.ButtonObjAuAbMoAnzNeu)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.ButtonObjAuDatumAnzNeu)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuAbMoBisHilfe)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuDatumBisHilfe)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuAbMoBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuAbMoBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuAbMoVon)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuDatumBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.LblObjAuDatumBis)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.DTPObjAuDatumVon)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.RadioObjAuAbMo)
        Me.GroupObjAuDatumAbMo.Controls.Add(Me.RadioObjAuDatum)
        Me.GroupObjAuDatumAbMo.ForeColor = System.Drawing.Color.Black
        Me.GroupObjAuDatumAbMo.Location = New System.Drawing.Point(13, 254)
        Me.GroupObjAuDatumAbMo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuDatumAbMo.Name = "GroupObjAuDatumAbMo"
        Me.GroupObjAuDatumAbMo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupObjAuDatumAbMo.Size = New System.Drawing.Size(863, 100)
        Me.GroupObjAuDatumAbMo.TabIndex = 6
        Me.GroupObjAuDatumAbMo.TabStop = False
        Me.GroupObjAuDatumAbMo.Text = "Hier bestimmen Sie die Anzeige nach Buchungsdatum oder Abrechnungsmonat"
        '
        'ButtonObjAuAbMoAnzNeu
        '
        Me.ButtonObjAuAbMoAnzNeu.Location = New System.Drawing.Point(727, 63)
        Me.ButtonObjAuAbMoAnzNeu.Name = "ButtonObjAuAbMoAnzNeu"
        Me.ButtonObjAuAbMoAnzNeu.Size = New System.Drawing.Size(100, 23)
        Me.ButtonObjAuAbMoAnzNeu.TabIndex = 15
        Me.ButtonObjAuAbMoAnzNeu.Text = "Anzeige neu"
        Me.ButtonObjAuAbMoAnzNeu.UseVisualStyleBackColor = True
        '
        'ButtonObjAuDatumAnzNeu
        '
        Me.ButtonObjAuDatumAnzNeu.Location = New System.Drawing.Point(727, 26)
        Me.ButtonObjAuDatumAnzNeu.Name = "ButtonObjAuDatumAnzNeu"
        Me.ButtonObjAuDatumAnzNeu.Size = New System.Drawing.Size(100, 27)
        Me.ButtonObjAuDatumAnzNeu.TabIndex = 10
        Me.ButtonObjAuDatumAnzNeu.Text = "AnzNeu"
        Me.ButtonObjAuDatumAnzNeu.UseVisualStyleBackColor = True
        '
        'LblObjAuAbMoBisHilfe
        '
        Me.LblObjAuAbMoBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblObjAuAbMoBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuAbMoBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjAuAbMoBisHilfe.Location = New System.Drawing.Point(834, 56)
        Me.LblObjAuAbMoBisHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuAbMoBisHilfe.Name = "LblObjAuAbMoBisHilfe"
        Me.LblObjAuAbMoBisHilfe.Size = New System.Drawing.Size(15, 28)
        Me.LblObjAuAbMoBisHilfe.TabIndex = 9
        Me.LblObjAuAbMoBisHilfe.Text = "?"
        Me.LblObjAuAbMoBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObjAuDatumBisHilfe
        '
        Me.LblObjAuDatumBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblObjAuDatumBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuDatumBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjAuDatumBisHilfe.Location = New System.Drawing.Point(834, 29)
        Me.LblObjAuDatumBisHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuDatumBisHilfe.Name = "LblObjAuDatumBisHilfe"
        Me.LblObjAuDatumBisHilfe.Size = New System.Drawing.Size(15, 26)
        Me.LblObjAuDatumBisHilfe.TabIndex = 8
        Me.LblObjAuDatumBisHilfe.Text = "?"
        Me.LblObjAuDatumBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObjAuAbMoBis
        '
        Me.DTPObjAuAbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObjAuAbMoBis.Location = New System.Drawing.Point(594, 62)
        Me.DTPObjAuAbMoBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuAbMoBis.Name = "DTPObjAuAbMoBis"
        Me.DTPObjAuAbMoBis.Size = New System.Drawing.Size(126, 27)
        Me.DTPObjAuAbMoBis.TabIndex = 13
        '
        'LblObjAuAbMoBis
        '
        Me.LblObjAuAbMoBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjAuAbMoBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuAbMoBis.Location = New System.Drawing.Point(532, 65)
        Me.LblObjAuAbMoBis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuAbMoBis.Name = "LblObjAuAbMoBis"
        Me.LblObjAuAbMoBis.Size = New System.Drawing.Size(54, 19)
        Me.LblObjAuAbMoBis.TabIndex = 6
        Me.LblObjAuAbMoBis.Text = "bis "
        Me.LblObjAuAbMoBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObjAuAbMoVon
        '
        Me.DTPObjAuAbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPObjAuAbMoVon.Location = New System.Drawing.Point(381, 62)
        Me.DTPObjAuAbMoVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuAbMoVon.Name = "DTPObjAuAbMoVon"
        Me.DTPObjAuAbMoVon.Size = New System.Drawing.Size(143, 27)
        Me.DTPObjAuAbMoVon.TabIndex = 12
        '
        'DTPObjAuDatumBis
        '
        Me.DTPObjAuDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTPObjAuDatumBis.Location = New System.Drawing.Point(594, 30)
        Me.DTPObjAuDatumBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuDatumBis.Name = "DTPObjAuDatumBis"
        Me.DTPObjAuDatumBis.Size = New System.Drawing.Size(126, 27)
        Me.DTPObjAuDatumBis.TabIndex = 9
        '
        'LblObjAuDatumBis
        '
        Me.LblObjAuDatumBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjAuDatumBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjAuDatumBis.Location = New System.Drawing.Point(537, 36)
        Me.LblObjAuDatumBis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblObjAuDatumBis.Name = "LblObjAuDatumBis"
        Me.LblObjAuDatumBis.Size = New System.Drawing.Size(49, 19)
        Me.LblObjAuDatumBis.TabIndex = 3
        Me.LblObjAuDatumBis.Text = "bis "
        Me.LblObjAuDatumBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPObjAuDatumVon
        '
        Me.DTPObjAuDatumVon.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTPObjAuDatumVon.Location = New System.Drawing.Point(386, 30)
        Me.DTPObjAuDatumVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPObjAuDatumVon.Name = "DTPObjAuDatumVon"
        Me.DTPObjAuDatumVon.ShowCheckBox = True
        Me.DTPObjAuDatumVon.Size = New System.Drawing.Size(143, 27)
        Me.DTPObjAuDatumVon.TabIndex = 8
        '
        'RadioObjAuAbMo
        '
        Me.RadioObjAuAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuAbMo.Location = New System.Drawing.Point(10, 64)
        Me.RadioObjAuAbMo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuAbMo.Name = "RadioObjAuAbMo"
        Me.RadioObjAuAbMo.Size = New System.Drawing.Size(351, 25)
        Me.RadioObjAuAbMo.TabIndex = 11
        Me.RadioObjAuAbMo.Text = "Buchungen nach Abrechnungsmonat von "
        Me.RadioObjAuAbMo.UseVisualStyleBackColor = False
        '
        'RadioObjAuDatum
        '
        Me.RadioObjAuDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioObjAuDatum.Checked = True
        Me.RadioObjAuDatum.Location = New System.Drawing.Point(10, 30)
        Me.RadioObjAuDatum.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioObjAuDatum.Name = "RadioObjAuDatum"
        Me.RadioObjAuDatum.Size = New System.Drawing.Size(368, 25)
        Me.RadioObjAuDatum.TabIndex = 7
        Me.RadioObjAuDatum.TabStop = True
        Me.RadioObjAuDatum.Text = "Buchungen nach Buchungsdatum von "
        Me.RadioObjAuDatum.UseVisualStyleBackColor = False
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(36, 362)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(796, 69)
        Me.ListViewAnzeige.TabIndex = 112
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(18, 119)
        Me.ListViewObjNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(268, 57)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'GroupWarnung
        '
        Me.GroupWarnung.BackColor = System.Drawing.Color.White
        Me.GroupWarnung.Controls.Add(Me.ButtonWarnungOK)
        Me.GroupWarnung.Controls.Add(Me.LblWarnung4)
        Me.GroupWarnung.Controls.Add(Me.LblWarnung3)
        Me.GroupWarnung.Controls.Add(Me.LblWarnung2)
        Me.GroupWarnung.Controls.Add(Me.LblWarnung1)
        Me.GroupWarnung.Location = New System.Drawing.Point(607, 72)
        Me.GroupWarnung.Name = "GroupWarnung"
        Me.GroupWarnung.Size = New System.Drawing.Size(233, 112)
        Me.GroupWarnung.TabIndex = 113
        Me.GroupWarnung.TabStop = False
        Me.GroupWarnung.Text = "Warnung !"
        '
        'ButtonWarnungOK
        '
        Me.ButtonWarnungOK.Location = New System.Drawing.Point(147, 80)
        Me.ButtonWarnungOK.Name = "ButtonWarnungOK"
        Me.ButtonWarnungOK.Size = New System.Drawing.Size(62, 23)
        Me.ButtonWarnungOK.TabIndex = 4
        Me.ButtonWarnungOK.Text = "OK"
        Me.ButtonWarnungOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonWarnungOK.UseVisualStyleBackColor = True
        '
        'LblWarnung4
        '
        Me.LblWarnung4.Location = New System.Drawing.Point(14, 96)
        Me.LblWarnung4.Name = "LblWarnung4"
        Me.LblWarnung4.Size = New System.Drawing.Size(112, 20)
        Me.LblWarnung4.TabIndex = 3
        Me.LblWarnung4.Text = "LblWarnung4"
        Me.LblWarnung4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWarnung3
        '
        Me.LblWarnung3.Location = New System.Drawing.Point(10, 69)
        Me.LblWarnung3.Name = "LblWarnung3"
        Me.LblWarnung3.Size = New System.Drawing.Size(116, 25)
        Me.LblWarnung3.TabIndex = 2
        Me.LblWarnung3.Text = "LblWarnung3"
        Me.LblWarnung3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWarnung2
        '
        Me.LblWarnung2.Location = New System.Drawing.Point(6, 46)
        Me.LblWarnung2.Name = "LblWarnung2"
        Me.LblWarnung2.Size = New System.Drawing.Size(106, 19)
        Me.LblWarnung2.TabIndex = 1
        Me.LblWarnung2.Text = "LblWarnung2"
        Me.LblWarnung2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWarnung1
        '
        Me.LblWarnung1.Location = New System.Drawing.Point(6, 23)
        Me.LblWarnung1.Name = "LblWarnung1"
        Me.LblWarnung1.Size = New System.Drawing.Size(106, 19)
        Me.LblWarnung1.TabIndex = 0
        Me.LblWarnung1.Text = "LblWarnung1"
        Me.LblWarnung1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(224, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(227, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PObjAu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(906, 416)
        Me.Controls.Add(Me.GroupWarnung)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.GroupObjAuDatumAbMo)
        Me.Controls.Add(Me.LblObjAuUeb1)
        Me.Controls.Add(Me.GroupObjAuAnzeige)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimizeBox = False
        Me.Name = "H5PObjAu"
        Me.Text = "H5PObjAu Ausgaben für das Haus"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupObjAuAnzeige.ResumeLayout(False)
        Me.GroupObjAuDatumAbMo.ResumeLayout(False)
        Me.GroupWarnung.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
