Partial Class H5PEinzM
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PEinzM))
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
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
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ListViewAnzeige = New System.Windows.Forms.ListView
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.LblEinzMUeb1 = New System.Windows.Forms.Label
        Me.ButtonAnzNeuAbMo = New System.Windows.Forms.Button
        Me.ButtonAnzNeuDatum = New System.Windows.Forms.Button
        Me.DTPEinzMAbMoBis = New System.Windows.Forms.DateTimePicker
        Me.DTPEinzMAbMoVon = New System.Windows.Forms.DateTimePicker
        Me.DTPEinzMDatumBis = New System.Windows.Forms.DateTimePicker
        Me.MnuEinzMLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEinzMDruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.DTPEinzMDatumVon = New System.Windows.Forms.DateTimePicker
        Me.RadioEinzMAbMo = New System.Windows.Forms.RadioButton
        Me.RadioEinzMDatum = New System.Windows.Forms.RadioButton
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEinzMEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.LblEinzMAbMoBis = New System.Windows.Forms.Label
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.LblEinzMDatumBis = New System.Windows.Forms.Label
        Me.LblEinzMAbrjHilfe = New System.Windows.Forms.Label
        Me.LblEinzMVorjHilfe = New System.Windows.Forms.Label
        Me.RadioEinzMAbrj = New System.Windows.Forms.RadioButton
        Me.GroupEinzMAbrjVorjAlle = New System.Windows.Forms.GroupBox
        Me.LblEinzMAbrjVorjHilfe = New System.Windows.Forms.Label
        Me.RadioEinzMAbrjVorj = New System.Windows.Forms.RadioButton
        Me.RadioEinzMVorj = New System.Windows.Forms.RadioButton
        Me.RadioEinzMEineEht = New System.Windows.Forms.RadioButton
        Me.RadioEinzMAlleEht = New System.Windows.Forms.RadioButton
        Me.GroupEinzMDatumAbMo = New System.Windows.Forms.GroupBox
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupEinzMAlleEineEht = New System.Windows.Forms.GroupBox
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2.SuspendLayout()
        Me.GroupEinzMAbrjVorjAlle.SuspendLayout()
        Me.GroupEinzMDatumAbMo.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupEinzMAlleEineEht.SuspendLayout()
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator3, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator11, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 22)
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
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(6, 357)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(833, 46)
        Me.ListViewAnzeige.TabIndex = 30
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(354, 104)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(385, 66)
        Me.ListViewEhtNr.TabIndex = 10
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(6, 104)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(324, 66)
        Me.ListViewObjNr.TabIndex = 8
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 22)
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
        Me.MnuAbr.Size = New System.Drawing.Size(74, 22)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'LblEinzMUeb1
        '
        Me.LblEinzMUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEinzMUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEinzMUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblEinzMUeb1.Location = New System.Drawing.Point(1, 80)
        Me.LblEinzMUeb1.Name = "LblEinzMUeb1"
        Me.LblEinzMUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEinzMUeb1.Size = New System.Drawing.Size(738, 18)
        Me.LblEinzMUeb1.TabIndex = 84
        Me.LblEinzMUeb1.Text = " LblEinzMUeb1"
        Me.LblEinzMUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAnzNeuAbMo
        '
        Me.ButtonAnzNeuAbMo.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnzNeuAbMo.ForeColor = System.Drawing.Color.Black
        Me.ButtonAnzNeuAbMo.Location = New System.Drawing.Point(671, 42)
        Me.ButtonAnzNeuAbMo.Name = "ButtonAnzNeuAbMo"
        Me.ButtonAnzNeuAbMo.Size = New System.Drawing.Size(97, 26)
        Me.ButtonAnzNeuAbMo.TabIndex = 13
        Me.ButtonAnzNeuAbMo.Text = "Anzeige neu"
        Me.ButtonAnzNeuAbMo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAnzNeuAbMo.UseVisualStyleBackColor = False
        '
        'ButtonAnzNeuDatum
        '
        Me.ButtonAnzNeuDatum.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAnzNeuDatum.ForeColor = System.Drawing.Color.Black
        Me.ButtonAnzNeuDatum.Location = New System.Drawing.Point(671, 15)
        Me.ButtonAnzNeuDatum.Name = "ButtonAnzNeuDatum"
        Me.ButtonAnzNeuDatum.Size = New System.Drawing.Size(97, 23)
        Me.ButtonAnzNeuDatum.TabIndex = 9
        Me.ButtonAnzNeuDatum.Text = "Anzeige neu"
        Me.ButtonAnzNeuDatum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAnzNeuDatum.UseVisualStyleBackColor = False
        '
        'DTPEinzMAbMoBis
        '
        Me.DTPEinzMAbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEinzMAbMoBis.Location = New System.Drawing.Point(548, 45)
        Me.DTPEinzMAbMoBis.Name = "DTPEinzMAbMoBis"
        Me.DTPEinzMAbMoBis.Size = New System.Drawing.Size(118, 27)
        Me.DTPEinzMAbMoBis.TabIndex = 12
        '
        'DTPEinzMAbMoVon
        '
        Me.DTPEinzMAbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPEinzMAbMoVon.Location = New System.Drawing.Point(369, 42)
        Me.DTPEinzMAbMoVon.Name = "DTPEinzMAbMoVon"
        Me.DTPEinzMAbMoVon.Size = New System.Drawing.Size(127, 27)
        Me.DTPEinzMAbMoVon.TabIndex = 11
        '
        'DTPEinzMDatumBis
        '
        Me.DTPEinzMDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEinzMDatumBis.Location = New System.Drawing.Point(548, 16)
        Me.DTPEinzMDatumBis.Name = "DTPEinzMDatumBis"
        Me.DTPEinzMDatumBis.Size = New System.Drawing.Size(118, 27)
        Me.DTPEinzMDatumBis.TabIndex = 8
        '
        'MnuEinzMLoe
        '
        Me.MnuEinzMLoe.Name = "MnuEinzMLoe"
        Me.MnuEinzMLoe.Size = New System.Drawing.Size(212, 24)
        Me.MnuEinzMLoe.Text = "markierte Zahlungen löschen"
        '
        'MnuEinzMDruStart
        '
        Me.MnuEinzMDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuEinzMDruStart.Name = "MnuEinzMDruStart"
        Me.MnuEinzMDruStart.Size = New System.Drawing.Size(73, 24)
        Me.MnuEinzMDruStart.Text = "drucken"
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
        'DTPEinzMDatumVon
        '
        Me.DTPEinzMDatumVon.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.DTPEinzMDatumVon.CalendarTitleBackColor = System.Drawing.SystemColors.Control
        Me.DTPEinzMDatumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPEinzMDatumVon.Location = New System.Drawing.Point(369, 16)
        Me.DTPEinzMDatumVon.Name = "DTPEinzMDatumVon"
        Me.DTPEinzMDatumVon.Size = New System.Drawing.Size(127, 27)
        Me.DTPEinzMDatumVon.TabIndex = 7
        '
        'RadioEinzMAbMo
        '
        Me.RadioEinzMAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzMAbMo.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzMAbMo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzMAbMo.Location = New System.Drawing.Point(7, 43)
        Me.RadioEinzMAbMo.Name = "RadioEinzMAbMo"
        Me.RadioEinzMAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzMAbMo.Size = New System.Drawing.Size(356, 19)
        Me.RadioEinzMAbMo.TabIndex = 10
        Me.RadioEinzMAbMo.Text = "Monat von "
        Me.RadioEinzMAbMo.UseVisualStyleBackColor = False
        '
        'RadioEinzMDatum
        '
        Me.RadioEinzMDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzMDatum.Checked = True
        Me.RadioEinzMDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzMDatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzMDatum.Location = New System.Drawing.Point(7, 18)
        Me.RadioEinzMDatum.Name = "RadioEinzMDatum"
        Me.RadioEinzMDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzMDatum.Size = New System.Drawing.Size(346, 19)
        Me.RadioEinzMDatum.TabIndex = 6
        Me.RadioEinzMDatum.TabStop = True
        Me.RadioEinzMDatum.Text = "Datum von "
        Me.RadioEinzMDatum.UseVisualStyleBackColor = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEinzMLoe, Me.MnuEinzMDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuEinzMEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(16, 35)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(929, 28)
        Me.MenuStrip2.TabIndex = 82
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
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(217, 24)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Mieter anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(218, 24)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Mieter anzeigen"
        '
        'MnuEinzMEnde
        '
        Me.MnuEinzMEnde.Name = "MnuEinzMEnde"
        Me.MnuEinzMEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuEinzMEnde.Text = "Ende"
        '
        'LblEinzMAbMoBis
        '
        Me.LblEinzMAbMoBis.AutoSize = True
        Me.LblEinzMAbMoBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEinzMAbMoBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzMAbMoBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEinzMAbMoBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEinzMAbMoBis.Location = New System.Drawing.Point(501, 47)
        Me.LblEinzMAbMoBis.Name = "LblEinzMAbMoBis"
        Me.LblEinzMAbMoBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEinzMAbMoBis.Size = New System.Drawing.Size(37, 21)
        Me.LblEinzMAbMoBis.TabIndex = 15
        Me.LblEinzMAbMoBis.Text = "bis "
        Me.LblEinzMAbMoBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'LblEinzMDatumBis
        '
        Me.LblEinzMDatumBis.AutoSize = True
        Me.LblEinzMDatumBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblEinzMDatumBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzMDatumBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEinzMDatumBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEinzMDatumBis.Location = New System.Drawing.Point(501, 20)
        Me.LblEinzMDatumBis.Name = "LblEinzMDatumBis"
        Me.LblEinzMDatumBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEinzMDatumBis.Size = New System.Drawing.Size(37, 21)
        Me.LblEinzMDatumBis.TabIndex = 16
        Me.LblEinzMDatumBis.Text = "bis "
        Me.LblEinzMDatumBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEinzMAbrjHilfe
        '
        Me.LblEinzMAbrjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzMAbrjHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzMAbrjHilfe.Location = New System.Drawing.Point(318, 22)
        Me.LblEinzMAbrjHilfe.Name = "LblEinzMAbrjHilfe"
        Me.LblEinzMAbrjHilfe.Size = New System.Drawing.Size(35, 19)
        Me.LblEinzMAbrjHilfe.TabIndex = 6
        Me.LblEinzMAbrjHilfe.Text = "?"
        Me.LblEinzMAbrjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEinzMVorjHilfe
        '
        Me.LblEinzMVorjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzMVorjHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEinzMVorjHilfe.Location = New System.Drawing.Point(358, 50)
        Me.LblEinzMVorjHilfe.Name = "LblEinzMVorjHilfe"
        Me.LblEinzMVorjHilfe.Size = New System.Drawing.Size(35, 16)
        Me.LblEinzMVorjHilfe.TabIndex = 5
        Me.LblEinzMVorjHilfe.Text = "?"
        Me.LblEinzMVorjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioEinzMAbrj
        '
        Me.RadioEinzMAbrj.AutoSize = True
        Me.RadioEinzMAbrj.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzMAbrj.Checked = True
        Me.RadioEinzMAbrj.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzMAbrj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzMAbrj.Location = New System.Drawing.Point(5, 18)
        Me.RadioEinzMAbrj.Name = "RadioEinzMAbrj"
        Me.RadioEinzMAbrj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzMAbrj.Size = New System.Drawing.Size(312, 23)
        Me.RadioEinzMAbrj.TabIndex = 4
        Me.RadioEinzMAbrj.TabStop = True
        Me.RadioEinzMAbrj.Text = "Einzahlungen für das Abrechnungsjahr"
        Me.RadioEinzMAbrj.UseVisualStyleBackColor = False
        '
        'GroupEinzMAbrjVorjAlle
        '
        Me.GroupEinzMAbrjVorjAlle.BackColor = System.Drawing.Color.White
        Me.GroupEinzMAbrjVorjAlle.Controls.Add(Me.LblEinzMAbrjVorjHilfe)
        Me.GroupEinzMAbrjVorjAlle.Controls.Add(Me.RadioEinzMAbrjVorj)
        Me.GroupEinzMAbrjVorjAlle.Controls.Add(Me.LblEinzMAbrjHilfe)
        Me.GroupEinzMAbrjVorjAlle.Controls.Add(Me.LblEinzMVorjHilfe)
        Me.GroupEinzMAbrjVorjAlle.Controls.Add(Me.RadioEinzMAbrj)
        Me.GroupEinzMAbrjVorjAlle.Controls.Add(Me.RadioEinzMVorj)
        Me.GroupEinzMAbrjVorjAlle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupEinzMAbrjVorjAlle.Location = New System.Drawing.Point(6, 176)
        Me.GroupEinzMAbrjVorjAlle.Name = "GroupEinzMAbrjVorjAlle"
        Me.GroupEinzMAbrjVorjAlle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupEinzMAbrjVorjAlle.Size = New System.Drawing.Size(404, 96)
        Me.GroupEinzMAbrjVorjAlle.TabIndex = 15
        Me.GroupEinzMAbrjVorjAlle.TabStop = False
        Me.GroupEinzMAbrjVorjAlle.Text = "Die Anzeige der Zahlungen können Sie trennen nach: "
        '
        'LblEinzMAbrjVorjHilfe
        '
        Me.LblEinzMAbrjVorjHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinzMAbrjVorjHilfe.Location = New System.Drawing.Point(212, 73)
        Me.LblEinzMAbrjVorjHilfe.Name = "LblEinzMAbrjVorjHilfe"
        Me.LblEinzMAbrjVorjHilfe.Size = New System.Drawing.Size(51, 17)
        Me.LblEinzMAbrjVorjHilfe.TabIndex = 8
        Me.LblEinzMAbrjVorjHilfe.Text = "?"
        Me.LblEinzMAbrjVorjHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioEinzMAbrjVorj
        '
        Me.RadioEinzMAbrjVorj.AutoSize = True
        Me.RadioEinzMAbrjVorj.Location = New System.Drawing.Point(10, 73)
        Me.RadioEinzMAbrjVorj.Name = "RadioEinzMAbrjVorj"
        Me.RadioEinzMAbrjVorj.Size = New System.Drawing.Size(162, 23)
        Me.RadioEinzMAbrjVorj.TabIndex = 7
        Me.RadioEinzMAbrjVorj.TabStop = True
        Me.RadioEinzMAbrjVorj.Text = "alle Einzahlungen "
        Me.RadioEinzMAbrjVorj.UseVisualStyleBackColor = True
        '
        'RadioEinzMVorj
        '
        Me.RadioEinzMVorj.AutoSize = True
        Me.RadioEinzMVorj.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzMVorj.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEinzMVorj.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEinzMVorj.Location = New System.Drawing.Point(4, 47)
        Me.RadioEinzMVorj.Name = "RadioEinzMVorj"
        Me.RadioEinzMVorj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEinzMVorj.Size = New System.Drawing.Size(348, 23)
        Me.RadioEinzMVorj.TabIndex = 3
        Me.RadioEinzMVorj.Text = "Einzahlungen für den Vortrag des Vorjahres"
        Me.RadioEinzMVorj.UseVisualStyleBackColor = False
        '
        'RadioEinzMEineEht
        '
        Me.RadioEinzMEineEht.AutoSize = True
        Me.RadioEinzMEineEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzMEineEht.Location = New System.Drawing.Point(4, 41)
        Me.RadioEinzMEineEht.Name = "RadioEinzMEineEht"
        Me.RadioEinzMEineEht.Size = New System.Drawing.Size(299, 23)
        Me.RadioEinzMEineEht.TabIndex = 8
        Me.RadioEinzMEineEht.TabStop = True
        Me.RadioEinzMEineEht.Text = "Einzahlungen des markierten Mieters"
        Me.RadioEinzMEineEht.UseVisualStyleBackColor = False
        '
        'RadioEinzMAlleEht
        '
        Me.RadioEinzMAlleEht.AutoSize = True
        Me.RadioEinzMAlleEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEinzMAlleEht.Checked = True
        Me.RadioEinzMAlleEht.Location = New System.Drawing.Point(5, 15)
        Me.RadioEinzMAlleEht.Name = "RadioEinzMAlleEht"
        Me.RadioEinzMAlleEht.Size = New System.Drawing.Size(213, 23)
        Me.RadioEinzMAlleEht.TabIndex = 7
        Me.RadioEinzMAlleEht.TabStop = True
        Me.RadioEinzMAlleEht.Text = "Einzahlungen aller Mieter"
        Me.RadioEinzMAlleEht.UseVisualStyleBackColor = False
        '
        'GroupEinzMDatumAbMo
        '
        Me.GroupEinzMDatumAbMo.BackColor = System.Drawing.Color.White
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.ButtonAnzNeuAbMo)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.ButtonAnzNeuDatum)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.DTPEinzMAbMoBis)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.DTPEinzMAbMoVon)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.DTPEinzMDatumBis)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.DTPEinzMDatumVon)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.RadioEinzMAbMo)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.RadioEinzMDatum)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.LblEinzMAbMoBis)
        Me.GroupEinzMDatumAbMo.Controls.Add(Me.LblEinzMDatumBis)
        Me.GroupEinzMDatumAbMo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupEinzMDatumAbMo.Location = New System.Drawing.Point(6, 278)
        Me.GroupEinzMDatumAbMo.Name = "GroupEinzMDatumAbMo"
        Me.GroupEinzMDatumAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupEinzMDatumAbMo.Size = New System.Drawing.Size(808, 73)
        Me.GroupEinzMDatumAbMo.TabIndex = 20
        Me.GroupEinzMDatumAbMo.TabStop = False
        Me.GroupEinzMDatumAbMo.Text = "Anzeige nach Buchungsdatum oder Abrechnungsmonat ?"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator40, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator12, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 22)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(180, 6)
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
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator6, Me.MnuStEht, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator9, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator2, Me.MnuStWordgO, Me.ToolStripSeparator1})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 22)
        Me.MnuSt.Text = "MnuSt"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(13, 9)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(823, 26)
        Me.MenuStrip1.TabIndex = 83
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator5, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(327, 6)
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
        'GroupEinzMAlleEineEht
        '
        Me.GroupEinzMAlleEineEht.BackColor = System.Drawing.Color.White
        Me.GroupEinzMAlleEineEht.Controls.Add(Me.RadioEinzMAlleEht)
        Me.GroupEinzMAlleEineEht.Controls.Add(Me.RadioEinzMEineEht)
        Me.GroupEinzMAlleEineEht.Location = New System.Drawing.Point(433, 192)
        Me.GroupEinzMAlleEineEht.Name = "GroupEinzMAlleEineEht"
        Me.GroupEinzMAlleEineEht.Size = New System.Drawing.Size(306, 74)
        Me.GroupEinzMAlleEineEht.TabIndex = 16
        Me.GroupEinzMAlleEineEht.TabStop = False
        Me.GroupEinzMAlleEineEht.Text = "Anzeige für alle oder einzelne Mieter ?"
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
        'H5PEinzM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 414)
        Me.Controls.Add(Me.GroupEinzMAlleEineEht)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblEinzMUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupEinzMAbrjVorjAlle)
        Me.Controls.Add(Me.GroupEinzMDatumAbMo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "H5PEinzM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PEinzM Einzahlungen der Mieter"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupEinzMAbrjVorjAlle.ResumeLayout(False)
        Me.GroupEinzMAbrjVorjAlle.PerformLayout()
        Me.GroupEinzMDatumAbMo.ResumeLayout(False)
        Me.GroupEinzMDatumAbMo.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupEinzMAlleEineEht.ResumeLayout(False)
        Me.GroupEinzMAlleEineEht.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
