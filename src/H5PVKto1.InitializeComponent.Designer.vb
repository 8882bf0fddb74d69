Partial Class H5PVKto1
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PVKto1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuVKto1Erf = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVKto1Loe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVKto1DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuVKto1Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonVKto1Sp = New System.Windows.Forms.Button
        Me.TxtVKto1MwStProz = New System.Windows.Forms.TextBox
        Me.CboVKto1Ver = New System.Windows.Forms.ComboBox
        Me.TxtVKto1Kurz = New System.Windows.Forms.TextBox
        Me.TxtVKto1Nr = New System.Windows.Forms.TextBox
        Me.LblVKto1Ueb1 = New System.Windows.Forms.Label
        Me.LblVKto1AusgabenTragenHilfe = New System.Windows.Forms.Label
        Me.LblVKto1MwStProzHilfe = New System.Windows.Forms.Label
        Me.PanVKto1EM = New System.Windows.Forms.Panel
        Me.RadioVKto1M = New System.Windows.Forms.RadioButton
        Me.RadioVKto1E = New System.Windows.Forms.RadioButton
        Me.LblVKto1SpEnde = New System.Windows.Forms.Label
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.LblVKto1BemHilfe = New System.Windows.Forms.Label
        Me.TxtVKto1Bem = New System.Windows.Forms.TextBox
        Me.LblVKto1NrHilfe = New System.Windows.Forms.Label
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ButtonVKto1Abbruch = New System.Windows.Forms.Button
        Me.GroupBoxKeinKonto = New System.Windows.Forms.GroupBox
        Me.ButtonKeinKontoAbbruch = New System.Windows.Forms.Button
        Me.ButtonKeinKontoMuster = New System.Windows.Forms.Button
        Me.ButtonKeinKontoErfassen = New System.Windows.Forms.Button
        Me.LblCboVKto1VerHilfe = New System.Windows.Forms.Label
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.PanVKto1EM.SuspendLayout()
        Me.GroupBoxKeinKonto.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(777, 30)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator35, Me.MnuStEht, Me.ToolStripSeparator6, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator1, Me.MnuStWordgO})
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
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(180, 6)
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
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator48, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator27, Me.MnuBuchAltDatLoe})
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
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(213, 6)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator26, Me.MnuAusEinzM, Me.ToolStripSeparator25, Me.MnuAusEinzE, Me.ToolStripSeparator39, Me.MnuAusAusl, Me.ToolStripSeparator24, Me.MnuAusKaut, Me.ToolStripSeparator23, Me.MnuAusObjAu, Me.ToolStripSeparator22, Me.MnuAusEinUeb, Me.ToolStripSeparator21, Me.MnuAusVorSt, Me.ToolStripSeparator20, Me.MnuAusMWSt, Me.ToolStripSeparator19, Me.MnuAusKonto, Me.ToolStripSeparator18, Me.MnuAusSaldogO, Me.ToolStripSeparator17, Me.MnuAusSaldoaO, Me.ToolStripSeparator10, Me.MnuAusMahn, Me.ToolStripSeparator12, Me.MnuAusVermo})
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
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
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
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(192, 6)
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
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator30, Me.MnuAbrAbr, Me.ToolStripSeparator29, Me.MnuAbrWPla})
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
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator34, Me.MnuSichSich2})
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
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator11, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuVKto1Erf, Me.MnuVKto1Loe, Me.MnuVKto1DruStart, Me.MnuAnzStObj, Me.MnuAnzEhtSuAbr, Me.MnuVKto1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1046, 30)
        Me.MenuStrip2.TabIndex = 14
        '
        'MnuVKto1Erf
        '
        Me.MnuVKto1Erf.Name = "MnuVKto1Erf"
        Me.MnuVKto1Erf.Size = New System.Drawing.Size(172, 26)
        Me.MnuVKto1Erf.Text = "HAUS6-Konto erfassen"
        '
        'MnuVKto1Loe
        '
        Me.MnuVKto1Loe.Name = "MnuVKto1Loe"
        Me.MnuVKto1Loe.Size = New System.Drawing.Size(168, 26)
        Me.MnuVKto1Loe.Text = "HAUS6-Konto löschen"
        '
        'MnuVKto1DruStart
        '
        Me.MnuVKto1DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator2, Me.Druckerschrift, Me.ToolStripSeparator3, Me.Druckvorschau, Me.ToolStripSeparator7, Me.Drucken})
        Me.MnuVKto1DruStart.Name = "MnuVKto1DruStart"
        Me.MnuVKto1DruStart.Size = New System.Drawing.Size(177, 26)
        Me.MnuVKto1DruStart.Text = "HAUS6-Konten drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(183, 6)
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
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 26)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuVKto1Ende
        '
        Me.MnuVKto1Ende.Name = "MnuVKto1Ende"
        Me.MnuVKto1Ende.Size = New System.Drawing.Size(54, 26)
        Me.MnuVKto1Ende.Text = "Ende"
        '
        'ButtonVKto1Sp
        '
        Me.ButtonVKto1Sp.BackColor = System.Drawing.Color.White
        Me.ButtonVKto1Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonVKto1Sp.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonVKto1Sp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonVKto1Sp.Location = New System.Drawing.Point(169, 368)
        Me.ButtonVKto1Sp.Name = "ButtonVKto1Sp"
        Me.ButtonVKto1Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonVKto1Sp.Size = New System.Drawing.Size(116, 29)
        Me.ButtonVKto1Sp.TabIndex = 9
        Me.ButtonVKto1Sp.Text = "&speichern"
        Me.ButtonVKto1Sp.UseVisualStyleBackColor = False
        '
        'TxtVKto1MwStProz
        '
        Me.TxtVKto1MwStProz.AcceptsReturn = True
        Me.TxtVKto1MwStProz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVKto1MwStProz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1MwStProz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVKto1MwStProz.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVKto1MwStProz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVKto1MwStProz.Location = New System.Drawing.Point(427, 173)
        Me.TxtVKto1MwStProz.MaxLength = 0
        Me.TxtVKto1MwStProz.Name = "TxtVKto1MwStProz"
        Me.TxtVKto1MwStProz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVKto1MwStProz.Size = New System.Drawing.Size(65, 23)
        Me.TxtVKto1MwStProz.TabIndex = 6
        Me.TxtVKto1MwStProz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboVKto1Ver
        '
        Me.CboVKto1Ver.BackColor = System.Drawing.SystemColors.Window
        Me.CboVKto1Ver.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboVKto1Ver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboVKto1Ver.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboVKto1Ver.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboVKto1Ver.Location = New System.Drawing.Point(157, 171)
        Me.CboVKto1Ver.Name = "CboVKto1Ver"
        Me.CboVKto1Ver.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboVKto1Ver.Size = New System.Drawing.Size(236, 24)
        Me.CboVKto1Ver.TabIndex = 5
        '
        'TxtVKto1Kurz
        '
        Me.TxtVKto1Kurz.AcceptsReturn = True
        Me.TxtVKto1Kurz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVKto1Kurz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Kurz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVKto1Kurz.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVKto1Kurz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVKto1Kurz.Location = New System.Drawing.Point(86, 172)
        Me.TxtVKto1Kurz.MaxLength = 15
        Me.TxtVKto1Kurz.Name = "TxtVKto1Kurz"
        Me.TxtVKto1Kurz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVKto1Kurz.Size = New System.Drawing.Size(65, 23)
        Me.TxtVKto1Kurz.TabIndex = 4
        '
        'TxtVKto1Nr
        '
        Me.TxtVKto1Nr.AcceptsReturn = True
        Me.TxtVKto1Nr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVKto1Nr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Nr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVKto1Nr.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVKto1Nr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVKto1Nr.Location = New System.Drawing.Point(4, 172)
        Me.TxtVKto1Nr.MaxLength = 0
        Me.TxtVKto1Nr.Name = "TxtVKto1Nr"
        Me.TxtVKto1Nr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVKto1Nr.Size = New System.Drawing.Size(42, 23)
        Me.TxtVKto1Nr.TabIndex = 3
        Me.TxtVKto1Nr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblVKto1Ueb1
        '
        Me.LblVKto1Ueb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblVKto1Ueb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVKto1Ueb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1Ueb1.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1Ueb1.Location = New System.Drawing.Point(25, 72)
        Me.LblVKto1Ueb1.Name = "LblVKto1Ueb1"
        Me.LblVKto1Ueb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVKto1Ueb1.Size = New System.Drawing.Size(848, 21)
        Me.LblVKto1Ueb1.TabIndex = 13
        Me.LblVKto1Ueb1.Text = "LblVKto1Ueb1"
        Me.LblVKto1Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVKto1AusgabenTragenHilfe
        '
        Me.LblVKto1AusgabenTragenHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1AusgabenTragenHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1AusgabenTragenHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1AusgabenTragenHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1AusgabenTragenHilfe.Location = New System.Drawing.Point(731, 170)
        Me.LblVKto1AusgabenTragenHilfe.Name = "LblVKto1AusgabenTragenHilfe"
        Me.LblVKto1AusgabenTragenHilfe.Size = New System.Drawing.Size(31, 20)
        Me.LblVKto1AusgabenTragenHilfe.TabIndex = 16
        Me.LblVKto1AusgabenTragenHilfe.Text = "?"
        Me.LblVKto1AusgabenTragenHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVKto1MwStProzHilfe
        '
        Me.LblVKto1MwStProzHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1MwStProzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1MwStProzHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1MwStProzHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1MwStProzHilfe.Location = New System.Drawing.Point(498, 168)
        Me.LblVKto1MwStProzHilfe.Name = "LblVKto1MwStProzHilfe"
        Me.LblVKto1MwStProzHilfe.Size = New System.Drawing.Size(16, 24)
        Me.LblVKto1MwStProzHilfe.TabIndex = 20
        Me.LblVKto1MwStProzHilfe.Text = "?"
        Me.LblVKto1MwStProzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanVKto1EM
        '
        Me.PanVKto1EM.BackColor = System.Drawing.Color.White
        Me.PanVKto1EM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanVKto1EM.Controls.Add(Me.RadioVKto1M)
        Me.PanVKto1EM.Controls.Add(Me.RadioVKto1E)
        Me.PanVKto1EM.Location = New System.Drawing.Point(520, 171)
        Me.PanVKto1EM.Name = "PanVKto1EM"
        Me.PanVKto1EM.Size = New System.Drawing.Size(205, 33)
        Me.PanVKto1EM.TabIndex = 7
        '
        'RadioVKto1M
        '
        Me.RadioVKto1M.BackColor = System.Drawing.Color.White
        Me.RadioVKto1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioVKto1M.Location = New System.Drawing.Point(112, 6)
        Me.RadioVKto1M.Name = "RadioVKto1M"
        Me.RadioVKto1M.Size = New System.Drawing.Size(88, 22)
        Me.RadioVKto1M.TabIndex = 1
        Me.RadioVKto1M.TabStop = True
        Me.RadioVKto1M.Text = "Mieter"
        Me.RadioVKto1M.UseVisualStyleBackColor = False
        '
        'RadioVKto1E
        '
        Me.RadioVKto1E.BackColor = System.Drawing.Color.White
        Me.RadioVKto1E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioVKto1E.Location = New System.Drawing.Point(-1, 3)
        Me.RadioVKto1E.Name = "RadioVKto1E"
        Me.RadioVKto1E.Size = New System.Drawing.Size(107, 25)
        Me.RadioVKto1E.TabIndex = 0
        Me.RadioVKto1E.TabStop = True
        Me.RadioVKto1E.Text = "Woh.-Eigentümer"
        Me.RadioVKto1E.UseVisualStyleBackColor = False
        '
        'LblVKto1SpEnde
        '
        Me.LblVKto1SpEnde.BackColor = System.Drawing.Color.White
        Me.LblVKto1SpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1SpEnde.Location = New System.Drawing.Point(292, 372)
        Me.LblVKto1SpEnde.Name = "LblVKto1SpEnde"
        Me.LblVKto1SpEnde.Size = New System.Drawing.Size(163, 20)
        Me.LblVKto1SpEnde.TabIndex = 24
        Me.LblVKto1SpEnde.Text = "speichern Ende"
        Me.LblVKto1SpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(8, 225)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(865, 137)
        Me.ListViewVKtoNr.TabIndex = 2
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(27, 96)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(846, 27)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'LblVKto1BemHilfe
        '
        Me.LblVKto1BemHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1BemHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1BemHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1BemHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblVKto1BemHilfe.Location = New System.Drawing.Point(920, 168)
        Me.LblVKto1BemHilfe.Name = "LblVKto1BemHilfe"
        Me.LblVKto1BemHilfe.Size = New System.Drawing.Size(26, 26)
        Me.LblVKto1BemHilfe.TabIndex = 346
        Me.LblVKto1BemHilfe.Text = "?"
        Me.LblVKto1BemHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtVKto1Bem
        '
        Me.TxtVKto1Bem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVKto1Bem.Location = New System.Drawing.Point(768, 169)
        Me.TxtVKto1Bem.MaxLength = 25
        Me.TxtVKto1Bem.Name = "TxtVKto1Bem"
        Me.TxtVKto1Bem.Size = New System.Drawing.Size(146, 27)
        Me.TxtVKto1Bem.TabIndex = 8
        '
        'LblVKto1NrHilfe
        '
        Me.LblVKto1NrHilfe.BackColor = System.Drawing.Color.White
        Me.LblVKto1NrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVKto1NrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVKto1NrHilfe.Location = New System.Drawing.Point(52, 170)
        Me.LblVKto1NrHilfe.Name = "LblVKto1NrHilfe"
        Me.LblVKto1NrHilfe.Size = New System.Drawing.Size(28, 21)
        Me.LblVKto1NrHilfe.TabIndex = 349
        Me.LblVKto1NrHilfe.Text = "?"
        Me.LblVKto1NrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ButtonVKto1Abbruch
        '
        Me.ButtonVKto1Abbruch.BackColor = System.Drawing.Color.White
        Me.ButtonVKto1Abbruch.Location = New System.Drawing.Point(65, 368)
        Me.ButtonVKto1Abbruch.Name = "ButtonVKto1Abbruch"
        Me.ButtonVKto1Abbruch.Size = New System.Drawing.Size(95, 23)
        Me.ButtonVKto1Abbruch.TabIndex = 353
        Me.ButtonVKto1Abbruch.Text = "Abbruch"
        Me.ButtonVKto1Abbruch.UseVisualStyleBackColor = False
        '
        'GroupBoxKeinKonto
        '
        Me.GroupBoxKeinKonto.BackColor = System.Drawing.Color.LightGray
        Me.GroupBoxKeinKonto.Controls.Add(Me.ButtonKeinKontoAbbruch)
        Me.GroupBoxKeinKonto.Controls.Add(Me.ButtonKeinKontoMuster)
        Me.GroupBoxKeinKonto.Controls.Add(Me.ButtonKeinKontoErfassen)
        Me.GroupBoxKeinKonto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxKeinKonto.Location = New System.Drawing.Point(311, 240)
        Me.GroupBoxKeinKonto.Name = "GroupBoxKeinKonto"
        Me.GroupBoxKeinKonto.Size = New System.Drawing.Size(466, 108)
        Me.GroupBoxKeinKonto.TabIndex = 354
        Me.GroupBoxKeinKonto.TabStop = False
        Me.GroupBoxKeinKonto.Text = "Noch kein HAUS6-Konto gespeichert !"
        '
        'ButtonKeinKontoAbbruch
        '
        Me.ButtonKeinKontoAbbruch.Location = New System.Drawing.Point(29, 73)
        Me.ButtonKeinKontoAbbruch.Name = "ButtonKeinKontoAbbruch"
        Me.ButtonKeinKontoAbbruch.Size = New System.Drawing.Size(163, 23)
        Me.ButtonKeinKontoAbbruch.TabIndex = 9
        Me.ButtonKeinKontoAbbruch.Text = "abbrechen"
        Me.ButtonKeinKontoAbbruch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonKeinKontoAbbruch.UseVisualStyleBackColor = True
        '
        'ButtonKeinKontoMuster
        '
        Me.ButtonKeinKontoMuster.Location = New System.Drawing.Point(29, 44)
        Me.ButtonKeinKontoMuster.Name = "ButtonKeinKontoMuster"
        Me.ButtonKeinKontoMuster.Size = New System.Drawing.Size(197, 23)
        Me.ButtonKeinKontoMuster.TabIndex = 8
        Me.ButtonKeinKontoMuster.Text = "Muster übernehmen"
        Me.ButtonKeinKontoMuster.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonKeinKontoMuster.UseVisualStyleBackColor = True
        '
        'ButtonKeinKontoErfassen
        '
        Me.ButtonKeinKontoErfassen.Location = New System.Drawing.Point(29, 21)
        Me.ButtonKeinKontoErfassen.Name = "ButtonKeinKontoErfassen"
        Me.ButtonKeinKontoErfassen.Size = New System.Drawing.Size(197, 23)
        Me.ButtonKeinKontoErfassen.TabIndex = 7
        Me.ButtonKeinKontoErfassen.Text = "HAUS6-Konto erfassen"
        Me.ButtonKeinKontoErfassen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonKeinKontoErfassen.UseVisualStyleBackColor = True
        '
        'LblCboVKto1VerHilfe
        '
        Me.LblCboVKto1VerHilfe.BackColor = System.Drawing.Color.White
        Me.LblCboVKto1VerHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCboVKto1VerHilfe.Location = New System.Drawing.Point(399, 172)
        Me.LblCboVKto1VerHilfe.Name = "LblCboVKto1VerHilfe"
        Me.LblCboVKto1VerHilfe.Size = New System.Drawing.Size(22, 21)
        Me.LblCboVKto1VerHilfe.TabIndex = 355
        Me.LblCboVKto1VerHilfe.Text = "?"
        Me.LblCboVKto1VerHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'H5PVKto1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(996, 453)
        Me.Controls.Add(Me.LblCboVKto1VerHilfe)
        Me.Controls.Add(Me.GroupBoxKeinKonto)
        Me.Controls.Add(Me.ButtonVKto1Abbruch)
        Me.Controls.Add(Me.LblVKto1NrHilfe)
        Me.Controls.Add(Me.TxtVKto1Bem)
        Me.Controls.Add(Me.LblVKto1BemHilfe)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.LblVKto1SpEnde)
        Me.Controls.Add(Me.PanVKto1EM)
        Me.Controls.Add(Me.LblVKto1MwStProzHilfe)
        Me.Controls.Add(Me.LblVKto1AusgabenTragenHilfe)
        Me.Controls.Add(Me.ButtonVKto1Sp)
        Me.Controls.Add(Me.TxtVKto1MwStProz)
        Me.Controls.Add(Me.CboVKto1Ver)
        Me.Controls.Add(Me.TxtVKto1Kurz)
        Me.Controls.Add(Me.TxtVKto1Nr)
        Me.Controls.Add(Me.LblVKto1Ueb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(132, 161)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PVKto1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = resources.GetString("$this.Text")
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.PanVKto1EM.ResumeLayout(False)
        Me.GroupBoxKeinKonto.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
