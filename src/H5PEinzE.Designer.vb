Partial Class H5PEinzE
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PEinzE))
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.RadioEinzEAbrj = New System.Windows.Forms.RadioButton()
        Me.ButtonAnzNeuAbMo = New System.Windows.Forms.Button()
        Me.ButtonAnzNeuDatum = New System.Windows.Forms.Button()
        Me.LblEinzEAbMoBisHilfe = New System.Windows.Forms.Label()
        Me.LblEinzEDatumBisHilfe = New System.Windows.Forms.Label()
        Me.DTPEinzEAbMoBis = New System.Windows.Forms.DateTimePicker()
        Me.DTPEinzEAbMoVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPEinzEDatumBis = New System.Windows.Forms.DateTimePicker()
        Me.LblEinzEUeb1 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuEinzELoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEinzEDruStart = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MnuEinzEEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.DTPEinzEDatumVon = New System.Windows.Forms.DateTimePicker()
        Me.RadioEinzEAbMo = New System.Windows.Forms.RadioButton()
        Me.RadioEinzEDatum = New System.Windows.Forms.RadioButton()
        Me.RadioEinzEVorj = New System.Windows.Forms.RadioButton()
        Me.LblEinzEAbMoBis = New System.Windows.Forms.Label()
        Me.LblEinzEDatumBis = New System.Windows.Forms.Label()
        Me.LblEinzEAbrjVorjHilfe = New System.Windows.Forms.Label()
        Me.RadioEinzEAbrjVorj = New System.Windows.Forms.RadioButton()
        Me.LblEinzEAbrjHilfe = New System.Windows.Forms.Label()
        Me.GroupEinzEAbrjVorjAlle = New System.Windows.Forms.GroupBox()
        Me.LblEinzEVorjHilfe = New System.Windows.Forms.Label()
        Me.GroupEinzEDatumAbMo = New System.Windows.Forms.GroupBox()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.GroupEinzEAlleEineEht = New System.Windows.Forms.GroupBox()
        Me.RadioEinzEAlleEht = New System.Windows.Forms.RadioButton()
        Me.RadioEinzEEineEht = New System.Windows.Forms.RadioButton()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupEinzEAbrjVorjAlle.SuspendLayout()
        Me.GroupEinzEDatumAbMo.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupEinzEAlleEineEht.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(213, 6)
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
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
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
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator3, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator5, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 24)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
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
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(213, 6)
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
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(57, 442)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(550, 38)
        Me.ListViewAnzeige.TabIndex = 70
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(39, 95)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(380, 76)
        Me.ListViewObjNr.TabIndex = 23
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator35, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 24)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(173, 6)
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator30, Me.MnuAbrAbr, Me.ToolStripSeparator31, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 24)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'RadioEinzEAbrj
        '
        Me.RadioEinzEAbrj.AutoSize = True
        Me.RadioEinzEAbrj.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEAbrj.Checked = True
        Me.RadioEinzEAbrj.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzEAbrj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzEAbrj.Location = New System.Drawing.Point(6, 26)
        Me.RadioEinzEAbrj.Name = "RadioEinzEAbrj"
        Me.RadioEinzEAbrj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzEAbrj.Size = New System.Drawing.Size(317, 23)
        Me.RadioEinzEAbrj.TabIndex = 26
        Me.RadioEinzEAbrj.TabStop = True
        Me.RadioEinzEAbrj.Text = "Einzahlungen für das Abrechnungsjahr "
        Me.RadioEinzEAbrj.UseVisualStyleBackColor = False
        '
        'ButtonAnzNeuAbMo
        '
        Me.ButtonAnzNeuAbMo.BackColor = System.Drawing.Color.White
        Me.ButtonAnzNeuAbMo.Location = New System.Drawing.Point(514, 44)
        Me.ButtonAnzNeuAbMo.Name = "ButtonAnzNeuAbMo"
        Me.ButtonAnzNeuAbMo.Size = New System.Drawing.Size(95, 24)
        Me.ButtonAnzNeuAbMo.TabIndex = 61
        Me.ButtonAnzNeuAbMo.Text = "Anzeige"
        Me.ButtonAnzNeuAbMo.UseVisualStyleBackColor = False
        '
        'ButtonAnzNeuDatum
        '
        Me.ButtonAnzNeuDatum.BackColor = System.Drawing.Color.White
        Me.ButtonAnzNeuDatum.ForeColor = System.Drawing.Color.Black
        Me.ButtonAnzNeuDatum.Location = New System.Drawing.Point(514, 12)
        Me.ButtonAnzNeuDatum.Name = "ButtonAnzNeuDatum"
        Me.ButtonAnzNeuDatum.Size = New System.Drawing.Size(95, 23)
        Me.ButtonAnzNeuDatum.TabIndex = 56
        Me.ButtonAnzNeuDatum.Text = "Anzeige"
        Me.ButtonAnzNeuDatum.UseVisualStyleBackColor = False
        '
        'LblEinzEAbMoBisHilfe
        '
        Me.LblEinzEAbMoBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEAbMoBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzEAbMoBisHilfe.Location = New System.Drawing.Point(781, 44)
        Me.LblEinzEAbMoBisHilfe.Name = "LblEinzEAbMoBisHilfe"
        Me.LblEinzEAbMoBisHilfe.Size = New System.Drawing.Size(21, 18)
        Me.LblEinzEAbMoBisHilfe.TabIndex = 17
        Me.LblEinzEAbMoBisHilfe.Text = "?"
        Me.LblEinzEAbMoBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEinzEDatumBisHilfe
        '
        Me.LblEinzEDatumBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEDatumBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzEDatumBisHilfe.Location = New System.Drawing.Point(783, 21)
        Me.LblEinzEDatumBisHilfe.Name = "LblEinzEDatumBisHilfe"
        Me.LblEinzEDatumBisHilfe.Size = New System.Drawing.Size(15, 18)
        Me.LblEinzEDatumBisHilfe.TabIndex = 16
        Me.LblEinzEDatumBisHilfe.Text = "?"
        Me.LblEinzEDatumBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPEinzEAbMoBis
        '
        Me.DTPEinzEAbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEinzEAbMoBis.Location = New System.Drawing.Point(393, 44)
        Me.DTPEinzEAbMoBis.Name = "DTPEinzEAbMoBis"
        Me.DTPEinzEAbMoBis.Size = New System.Drawing.Size(115, 27)
        Me.DTPEinzEAbMoBis.TabIndex = 60
        '
        'DTPEinzEAbMoVon
        '
        Me.DTPEinzEAbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEinzEAbMoVon.Location = New System.Drawing.Point(215, 41)
        Me.DTPEinzEAbMoVon.Name = "DTPEinzEAbMoVon"
        Me.DTPEinzEAbMoVon.Size = New System.Drawing.Size(123, 27)
        Me.DTPEinzEAbMoVon.TabIndex = 58
        '
        'DTPEinzEDatumBis
        '
        Me.DTPEinzEDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEinzEDatumBis.Location = New System.Drawing.Point(392, 15)
        Me.DTPEinzEDatumBis.Name = "DTPEinzEDatumBis"
        Me.DTPEinzEDatumBis.Size = New System.Drawing.Size(116, 27)
        Me.DTPEinzEDatumBis.TabIndex = 55
        '
        'LblEinzEUeb1
        '
        Me.LblEinzEUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEinzEUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEinzEUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblEinzEUeb1.Location = New System.Drawing.Point(35, 69)
        Me.LblEinzEUeb1.Name = "LblEinzEUeb1"
        Me.LblEinzEUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEinzEUeb1.Size = New System.Drawing.Size(694, 22)
        Me.LblEinzEUeb1.TabIndex = 19
        Me.LblEinzEUeb1.Text = "LblEinzEUeb1"
        Me.LblEinzEUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEinzELoe, Me.MnuEinzEDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuEinzEEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(24, 37)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(962, 28)
        Me.MenuStrip2.TabIndex = 3
        '
        'MnuEinzELoe
        '
        Me.MnuEinzELoe.Name = "MnuEinzELoe"
        Me.MnuEinzELoe.Size = New System.Drawing.Size(212, 24)
        Me.MnuEinzELoe.Text = "markierte Zahlungen löschen"
        '
        'MnuEinzEDruStart
        '
        Me.MnuEinzEDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuEinzEDruStart.Name = "MnuEinzEDruStart"
        Me.MnuEinzEDruStart.Size = New System.Drawing.Size(73, 24)
        Me.MnuEinzEDruStart.Text = "drucken"
        Me.MnuEinzEDruStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(250, 24)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Eigentümer anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(251, 24)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Eigentümer anzeigen"
        '
        'MnuEinzEEnde
        '
        Me.MnuEinzEEnde.Name = "MnuEinzEEnde"
        Me.MnuEinzEEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuEinzEEnde.Text = "Ende"
        '
        'DTPEinzEDatumVon
        '
        Me.DTPEinzEDatumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEinzEDatumVon.Location = New System.Drawing.Point(215, 11)
        Me.DTPEinzEDatumVon.Name = "DTPEinzEDatumVon"
        Me.DTPEinzEDatumVon.Size = New System.Drawing.Size(123, 27)
        Me.DTPEinzEDatumVon.TabIndex = 52
        '
        'RadioEinzEAbMo
        '
        Me.RadioEinzEAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEAbMo.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzEAbMo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzEAbMo.Location = New System.Drawing.Point(6, 41)
        Me.RadioEinzEAbMo.Name = "RadioEinzEAbMo"
        Me.RadioEinzEAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzEAbMo.Size = New System.Drawing.Size(202, 20)
        Me.RadioEinzEAbMo.TabIndex = 57
        Me.RadioEinzEAbMo.Text = "Monat von "
        Me.RadioEinzEAbMo.UseVisualStyleBackColor = False
        '
        'RadioEinzEDatum
        '
        Me.RadioEinzEDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEDatum.Checked = True
        Me.RadioEinzEDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzEDatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzEDatum.Location = New System.Drawing.Point(6, 18)
        Me.RadioEinzEDatum.Name = "RadioEinzEDatum"
        Me.RadioEinzEDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzEDatum.Size = New System.Drawing.Size(134, 21)
        Me.RadioEinzEDatum.TabIndex = 51
        Me.RadioEinzEDatum.TabStop = True
        Me.RadioEinzEDatum.Text = "Datum von " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioEinzEDatum.UseVisualStyleBackColor = False
        '
        'RadioEinzEVorj
        '
        Me.RadioEinzEVorj.AutoSize = True
        Me.RadioEinzEVorj.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEVorj.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzEVorj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzEVorj.Location = New System.Drawing.Point(6, 55)
        Me.RadioEinzEVorj.Name = "RadioEinzEVorj"
        Me.RadioEinzEVorj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzEVorj.Size = New System.Drawing.Size(353, 23)
        Me.RadioEinzEVorj.TabIndex = 28
        Me.RadioEinzEVorj.Text = "Einzahlungen für den Vortrag des Vorjahres "
        Me.RadioEinzEVorj.UseVisualStyleBackColor = False
        '
        'LblEinzEAbMoBis
        '
        Me.LblEinzEAbMoBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEinzEAbMoBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEAbMoBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEinzEAbMoBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEinzEAbMoBis.Location = New System.Drawing.Point(344, 41)
        Me.LblEinzEAbMoBis.Name = "LblEinzEAbMoBis"
        Me.LblEinzEAbMoBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEinzEAbMoBis.Size = New System.Drawing.Size(42, 19)
        Me.LblEinzEAbMoBis.TabIndex = 59
        Me.LblEinzEAbMoBis.Text = "bis "
        Me.LblEinzEAbMoBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEinzEDatumBis
        '
        Me.LblEinzEDatumBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEinzEDatumBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEDatumBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEinzEDatumBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEinzEDatumBis.Location = New System.Drawing.Point(344, 18)
        Me.LblEinzEDatumBis.Name = "LblEinzEDatumBis"
        Me.LblEinzEDatumBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEinzEDatumBis.Size = New System.Drawing.Size(42, 17)
        Me.LblEinzEDatumBis.TabIndex = 53
        Me.LblEinzEDatumBis.Text = "bis "
        Me.LblEinzEDatumBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEinzEAbrjVorjHilfe
        '
        Me.LblEinzEAbrjVorjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEAbrjVorjHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzEAbrjVorjHilfe.Location = New System.Drawing.Point(197, 81)
        Me.LblEinzEAbrjVorjHilfe.Name = "LblEinzEAbrjVorjHilfe"
        Me.LblEinzEAbrjVorjHilfe.Size = New System.Drawing.Size(35, 21)
        Me.LblEinzEAbrjVorjHilfe.TabIndex = 31
        Me.LblEinzEAbrjVorjHilfe.Text = "?"
        Me.LblEinzEAbrjVorjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioEinzEAbrjVorj
        '
        Me.RadioEinzEAbrjVorj.AutoSize = True
        Me.RadioEinzEAbrjVorj.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEAbrjVorj.Location = New System.Drawing.Point(6, 84)
        Me.RadioEinzEAbrjVorj.Name = "RadioEinzEAbrjVorj"
        Me.RadioEinzEAbrjVorj.Size = New System.Drawing.Size(162, 23)
        Me.RadioEinzEAbrjVorj.TabIndex = 30
        Me.RadioEinzEAbrjVorj.TabStop = True
        Me.RadioEinzEAbrjVorj.Text = "alle Einzahlungen "
        Me.RadioEinzEAbrjVorj.UseVisualStyleBackColor = False
        '
        'LblEinzEAbrjHilfe
        '
        Me.LblEinzEAbrjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEAbrjHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzEAbrjHilfe.Location = New System.Drawing.Point(346, 23)
        Me.LblEinzEAbrjHilfe.Name = "LblEinzEAbrjHilfe"
        Me.LblEinzEAbrjHilfe.Size = New System.Drawing.Size(35, 24)
        Me.LblEinzEAbrjHilfe.TabIndex = 27
        Me.LblEinzEAbrjHilfe.Text = "?"
        Me.LblEinzEAbrjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupEinzEAbrjVorjAlle
        '
        Me.GroupEinzEAbrjVorjAlle.BackColor = System.Drawing.Color.White
        Me.GroupEinzEAbrjVorjAlle.Controls.Add(Me.LblEinzEAbrjVorjHilfe)
        Me.GroupEinzEAbrjVorjAlle.Controls.Add(Me.RadioEinzEAbrjVorj)
        Me.GroupEinzEAbrjVorjAlle.Controls.Add(Me.LblEinzEAbrjHilfe)
        Me.GroupEinzEAbrjVorjAlle.Controls.Add(Me.LblEinzEVorjHilfe)
        Me.GroupEinzEAbrjVorjAlle.Controls.Add(Me.RadioEinzEAbrj)
        Me.GroupEinzEAbrjVorjAlle.Controls.Add(Me.RadioEinzEVorj)
        Me.GroupEinzEAbrjVorjAlle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupEinzEAbrjVorjAlle.Location = New System.Drawing.Point(12, 203)
        Me.GroupEinzEAbrjVorjAlle.Name = "GroupEinzEAbrjVorjAlle"
        Me.GroupEinzEAbrjVorjAlle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupEinzEAbrjVorjAlle.Size = New System.Drawing.Size(441, 131)
        Me.GroupEinzEAbrjVorjAlle.TabIndex = 25
        Me.GroupEinzEAbrjVorjAlle.TabStop = False
        Me.GroupEinzEAbrjVorjAlle.Text = "Die Anzeige der Einzahlungen können Sie trennen nach: "
        '
        'LblEinzEVorjHilfe
        '
        Me.LblEinzEVorjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzEVorjHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzEVorjHilfe.Location = New System.Drawing.Point(365, 59)
        Me.LblEinzEVorjHilfe.Name = "LblEinzEVorjHilfe"
        Me.LblEinzEVorjHilfe.Size = New System.Drawing.Size(35, 19)
        Me.LblEinzEVorjHilfe.TabIndex = 29
        Me.LblEinzEVorjHilfe.Text = "?"
        Me.LblEinzEVorjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupEinzEDatumAbMo
        '
        Me.GroupEinzEDatumAbMo.BackColor = System.Drawing.Color.White
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.ButtonAnzNeuAbMo)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.ButtonAnzNeuDatum)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.LblEinzEAbMoBisHilfe)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.LblEinzEDatumBisHilfe)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.DTPEinzEAbMoBis)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.DTPEinzEAbMoVon)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.DTPEinzEDatumBis)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.DTPEinzEDatumVon)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.RadioEinzEAbMo)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.RadioEinzEDatum)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.LblEinzEAbMoBis)
        Me.GroupEinzEDatumAbMo.Controls.Add(Me.LblEinzEDatumBis)
        Me.GroupEinzEDatumAbMo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupEinzEDatumAbMo.Location = New System.Drawing.Point(377, 340)
        Me.GroupEinzEDatumAbMo.Name = "GroupEinzEDatumAbMo"
        Me.GroupEinzEDatumAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupEinzEDatumAbMo.Size = New System.Drawing.Size(615, 81)
        Me.GroupEinzEDatumAbMo.TabIndex = 50
        Me.GroupEinzEDatumAbMo.TabStop = False
        Me.GroupEinzEDatumAbMo.Text = "Anzeige nach Buchungsdatum oder Abrechnungsmonat ?"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator52, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator11, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 24)
        Me.MnuBuch.Text = "MnuBuch"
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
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
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator6, Me.MnuStAnw, Me.ToolStripSeparator9, Me.MnuStAnz, Me.ToolStripSeparator2, Me.MnuStTermigO, Me.ToolStripSeparator1, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 24)
        Me.MnuSt.Text = "MnuSt"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(24, 9)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(795, 28)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator4, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(327, 6)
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
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(464, 99)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(385, 72)
        Me.ListViewEhtNr.TabIndex = 24
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'GroupEinzEAlleEineEht
        '
        Me.GroupEinzEAlleEineEht.BackColor = System.Drawing.Color.White
        Me.GroupEinzEAlleEineEht.Controls.Add(Me.RadioEinzEAlleEht)
        Me.GroupEinzEAlleEineEht.Controls.Add(Me.RadioEinzEEineEht)
        Me.GroupEinzEAlleEineEht.Location = New System.Drawing.Point(479, 222)
        Me.GroupEinzEAlleEineEht.Name = "GroupEinzEAlleEineEht"
        Me.GroupEinzEAlleEineEht.Size = New System.Drawing.Size(347, 79)
        Me.GroupEinzEAlleEineEht.TabIndex = 40
        Me.GroupEinzEAlleEineEht.TabStop = False
        Me.GroupEinzEAlleEineEht.Text = "Alle oder markierten Eigentümer ?"
        '
        'RadioEinzEAlleEht
        '
        Me.RadioEinzEAlleEht.AutoSize = True
        Me.RadioEinzEAlleEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEAlleEht.Checked = True
        Me.RadioEinzEAlleEht.Location = New System.Drawing.Point(5, 26)
        Me.RadioEinzEAlleEht.Name = "RadioEinzEAlleEht"
        Me.RadioEinzEAlleEht.Size = New System.Drawing.Size(142, 23)
        Me.RadioEinzEAlleEht.TabIndex = 41
        Me.RadioEinzEAlleEht.TabStop = True
        Me.RadioEinzEAlleEht.Text = "alle Eigentümer"
        Me.RadioEinzEAlleEht.UseVisualStyleBackColor = False
        '
        'RadioEinzEEineEht
        '
        Me.RadioEinzEEineEht.AutoSize = True
        Me.RadioEinzEEineEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzEEineEht.Location = New System.Drawing.Point(5, 44)
        Me.RadioEinzEEineEht.Name = "RadioEinzEEineEht"
        Me.RadioEinzEEineEht.Size = New System.Drawing.Size(192, 23)
        Me.RadioEinzEEineEht.TabIndex = 42
        Me.RadioEinzEEineEht.TabStop = True
        Me.RadioEinzEEineEht.Text = "markierter Eigentümer"
        Me.RadioEinzEEineEht.UseVisualStyleBackColor = False
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(213, 6)
        '
        'H5PEinzE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 536)
        Me.Controls.Add(Me.GroupEinzEAlleEineEht)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblEinzEUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupEinzEAbrjVorjAlle)
        Me.Controls.Add(Me.GroupEinzEDatumAbMo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "H5PEinzE"
        Me.Text = "H5PEinzE  Einzahlungen der Woh.-Eigentümer"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupEinzEAbrjVorjAlle.ResumeLayout(False)
        Me.GroupEinzEAbrjVorjAlle.PerformLayout()
        Me.GroupEinzEDatumAbMo.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupEinzEAlleEineEht.ResumeLayout(False)
        Me.GroupEinzEAlleEineEht.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
