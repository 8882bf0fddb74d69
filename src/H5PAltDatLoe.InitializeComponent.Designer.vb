Partial Friend Class H5PAltDatLoe
    Inherits System.Windows.Forms.Form

#Region "InitializeComponent"
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PAltDatLoe))
        Me.LblAlteSollHilfe = New System.Windows.Forms.Label()
        Me.DTPAlteZahl = New System.Windows.Forms.DateTimePicker()
        Me.DTPAlteSoll = New System.Windows.Forms.DateTimePicker()
        Me.RadioAlteSoll = New System.Windows.Forms.RadioButton()
        Me.RadioEineEhtLoe = New System.Windows.Forms.RadioButton()
        Me.LblAnzahl = New System.Windows.Forms.Label()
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
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAltDatLoeAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAltDatLoeEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAltDatLoeDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAltDatLoeAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAltDatLoeAnzJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblAltDatLoeUeb1 = New System.Windows.Forms.Label()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewBanken = New System.Windows.Forms.ListView()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.LblListViewAnzeigeHilfe = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.GroupAltDatLoe = New System.Windows.Forms.GroupBox()
        Me.LblEineEhtLoeHilfe = New System.Windows.Forms.Label()
        Me.ButtonAlteSollLoe = New System.Windows.Forms.Button()
        Me.ButtonAlteSollAnzNeu = New System.Windows.Forms.Button()
        Me.ButtonAlteZahlLoe = New System.Windows.Forms.Button()
        Me.ButtonAlteZahlAnzNeu = New System.Windows.Forms.Button()
        Me.LblAlteZahlHilfe = New System.Windows.Forms.Label()
        Me.RadioAlteZahl = New System.Windows.Forms.RadioButton()
        Me.RadioEinHausLoe = New System.Windows.Forms.RadioButton()
        Me.LblEinHausLoeHilfe = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupAltDatLoe.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblAlteSollHilfe
        '
        Me.LblAlteSollHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlteSollHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlteSollHilfe.Location = New System.Drawing.Point(846, 62)
        Me.LblAlteSollHilfe.Name = "LblAlteSollHilfe"
        Me.LblAlteSollHilfe.Size = New System.Drawing.Size(31, 23)
        Me.LblAlteSollHilfe.TabIndex = 24
        Me.LblAlteSollHilfe.Text = "?"
        Me.LblAlteSollHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPAlteZahl
        '
        Me.DTPAlteZahl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAlteZahl.Location = New System.Drawing.Point(364, 26)
        Me.DTPAlteZahl.Name = "DTPAlteZahl"
        Me.DTPAlteZahl.Size = New System.Drawing.Size(133, 27)
        Me.DTPAlteZahl.TabIndex = 4
        '
        'DTPAlteSoll
        '
        Me.DTPAlteSoll.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPAlteSoll.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAlteSoll.Location = New System.Drawing.Point(410, 55)
        Me.DTPAlteSoll.Name = "DTPAlteSoll"
        Me.DTPAlteSoll.Size = New System.Drawing.Size(135, 27)
        Me.DTPAlteSoll.TabIndex = 7
        '
        'RadioAlteSoll
        '
        Me.RadioAlteSoll.BackColor = System.Drawing.Color.White
        Me.RadioAlteSoll.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAlteSoll.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAlteSoll.Location = New System.Drawing.Point(22, 59)
        Me.RadioAlteSoll.Name = "RadioAlteSoll"
        Me.RadioAlteSoll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAlteSoll.Size = New System.Drawing.Size(378, 23)
        Me.RadioAlteSoll.TabIndex = 6
        Me.RadioAlteSoll.Text = "alte Sollstellungen für alle Wohnungen bis AbMo"
        Me.RadioAlteSoll.UseVisualStyleBackColor = False
        '
        'RadioEineEhtLoe
        '
        Me.RadioEineEhtLoe.BackColor = System.Drawing.Color.White
        Me.RadioEineEhtLoe.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioEineEhtLoe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioEineEhtLoe.Location = New System.Drawing.Point(22, 99)
        Me.RadioEineEhtLoe.Name = "RadioEineEhtLoe"
        Me.RadioEineEhtLoe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioEineEhtLoe.Size = New System.Drawing.Size(271, 23)
        Me.RadioEineEhtLoe.TabIndex = 10
        Me.RadioEineEhtLoe.Text = "markierte Wohnung löschen ?"
        Me.RadioEineEhtLoe.UseVisualStyleBackColor = False
        '
        'LblAnzahl
        '
        Me.LblAnzahl.BackColor = System.Drawing.Color.White
        Me.LblAnzahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAnzahl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnzahl.ForeColor = System.Drawing.Color.Black
        Me.LblAnzahl.Location = New System.Drawing.Point(0, 456)
        Me.LblAnzahl.Name = "LblAnzahl"
        Me.LblAnzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnzahl.Size = New System.Drawing.Size(101, 23)
        Me.LblAnzahl.TabIndex = 16
        Me.LblAnzahl.Text = "Anzahl"
        Me.LblAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.MenuStrip1.Size = New System.Drawing.Size(961, 30)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator7, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator1, Me.MnuStWordgO})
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator49, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator32, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 26)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(209, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(209, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(209, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(209, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(209, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(209, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(212, 26)
        Me.MnuBuchAltDatLoe.Text = "MnuBuchAltDatLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator2, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMwSt, Me.ToolStripSeparator19, Me.MnuAusKonto, Me.ToolStripSeparator18, Me.MnuAusSaldogO, Me.ToolStripSeparator20, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator29, Me.MnuAusVermo})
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
        'MnuAusMwSt
        '
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMwSt.Text = "MnuAusMwSt"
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
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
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
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(192, 6)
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
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator12, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator28, Me.MnuAnsichtBsFontMenus})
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
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MnuAltDatLoeAnzStObj
        '
        Me.MnuAltDatLoeAnzStObj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator47, Me.ToolStripSeparator45, Me.ToolStripSeparator3})
        Me.MnuAltDatLoeAnzStObj.Name = "MnuAltDatLoeAnzStObj"
        Me.MnuAltDatLoeAnzStObj.Size = New System.Drawing.Size(207, 26)
        Me.MnuAltDatLoeAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(63, 6)
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(63, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(63, 6)
        '
        'MnuAltDatLoeEnde
        '
        Me.MnuAltDatLoeEnde.Name = "MnuAltDatLoeEnde"
        Me.MnuAltDatLoeEnde.Size = New System.Drawing.Size(58, 26)
        Me.MnuAltDatLoeEnde.Text = "Ende "
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAltDatLoeDruStart, Me.MnuAltDatLoeAnzStObj, Me.MnuAltDatLoeAnzEhtStamm, Me.MnuAltDatLoeAnzJour, Me.MnuAltDatLoeEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1064, 30)
        Me.MenuStrip2.TabIndex = 21
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'MnuAltDatLoeDruStart
        '
        Me.MnuAltDatLoeDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator6, Me.Druckerschrift, Me.ToolStripSeparator10, Me.Druckvorschau, Me.ToolStripSeparator11, Me.Drucken})
        Me.MnuAltDatLoeDruStart.Name = "MnuAltDatLoeDruStart"
        Me.MnuAltDatLoeDruStart.Size = New System.Drawing.Size(150, 26)
        Me.MnuAltDatLoeDruStart.Text = "Buchungen drucken"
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
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "Drucken"
        '
        'MnuAltDatLoeAnzEhtStamm
        '
        Me.MnuAltDatLoeAnzEhtStamm.Name = "MnuAltDatLoeAnzEhtStamm"
        Me.MnuAltDatLoeAnzEhtStamm.Size = New System.Drawing.Size(237, 26)
        Me.MnuAltDatLoeAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAltDatLoeAnzJour
        '
        Me.MnuAltDatLoeAnzJour.Name = "MnuAltDatLoeAnzJour"
        Me.MnuAltDatLoeAnzJour.Size = New System.Drawing.Size(170, 26)
        Me.MnuAltDatLoeAnzJour.Text = "Bank-Journal anzeigen"
        '
        'LblAltDatLoeUeb1
        '
        Me.LblAltDatLoeUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAltDatLoeUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblAltDatLoeUeb1.Location = New System.Drawing.Point(9, 64)
        Me.LblAltDatLoeUeb1.Name = "LblAltDatLoeUeb1"
        Me.LblAltDatLoeUeb1.Size = New System.Drawing.Size(620, 23)
        Me.LblAltDatLoeUeb1.TabIndex = 27
        Me.LblAltDatLoeUeb1.Text = "LblAltDatLoeUeb1"
        Me.LblAltDatLoeUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(12, 91)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(225, 43)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewBanken
        '
        Me.ListViewBanken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewBanken.FullRowSelect = True
        Me.ListViewBanken.GridLines = True
        Me.ListViewBanken.HideSelection = False
        Me.ListViewBanken.Location = New System.Drawing.Point(243, 93)
        Me.ListViewBanken.MultiSelect = False
        Me.ListViewBanken.Name = "ListViewBanken"
        Me.ListViewBanken.Size = New System.Drawing.Size(201, 42)
        Me.ListViewBanken.TabIndex = 1
        Me.ListViewBanken.UseCompatibleStateImageBehavior = False
        Me.ListViewBanken.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(469, 93)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(160, 42)
        Me.ListViewEhtNr.TabIndex = 2
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.ForeColor = System.Drawing.Color.Black
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(1, 302)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(804, 106)
        Me.ListViewAnzeige.TabIndex = 16
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'LblListViewAnzeigeHilfe
        '
        Me.LblListViewAnzeigeHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblListViewAnzeigeHilfe.Location = New System.Drawing.Point(873, 395)
        Me.LblListViewAnzeigeHilfe.Name = "LblListViewAnzeigeHilfe"
        Me.LblListViewAnzeigeHilfe.Size = New System.Drawing.Size(32, 25)
        Me.LblListViewAnzeigeHilfe.TabIndex = 113
        Me.LblListViewAnzeigeHilfe.Text = "?"
        Me.LblListViewAnzeigeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'GroupAltDatLoe
        '
        Me.GroupAltDatLoe.BackColor = System.Drawing.Color.White
        Me.GroupAltDatLoe.Controls.Add(Me.LblEinHausLoeHilfe)
        Me.GroupAltDatLoe.Controls.Add(Me.RadioEinHausLoe)
        Me.GroupAltDatLoe.Controls.Add(Me.LblEineEhtLoeHilfe)
        Me.GroupAltDatLoe.Controls.Add(Me.ButtonAlteSollLoe)
        Me.GroupAltDatLoe.Controls.Add(Me.ButtonAlteSollAnzNeu)
        Me.GroupAltDatLoe.Controls.Add(Me.ButtonAlteZahlLoe)
        Me.GroupAltDatLoe.Controls.Add(Me.ButtonAlteZahlAnzNeu)
        Me.GroupAltDatLoe.Controls.Add(Me.LblAlteZahlHilfe)
        Me.GroupAltDatLoe.Controls.Add(Me.RadioEineEhtLoe)
        Me.GroupAltDatLoe.Controls.Add(Me.LblAlteSollHilfe)
        Me.GroupAltDatLoe.Controls.Add(Me.RadioAlteZahl)
        Me.GroupAltDatLoe.Controls.Add(Me.RadioAlteSoll)
        Me.GroupAltDatLoe.Controls.Add(Me.DTPAlteSoll)
        Me.GroupAltDatLoe.Controls.Add(Me.DTPAlteZahl)
        Me.GroupAltDatLoe.Location = New System.Drawing.Point(1, 140)
        Me.GroupAltDatLoe.Name = "GroupAltDatLoe"
        Me.GroupAltDatLoe.Size = New System.Drawing.Size(904, 156)
        Me.GroupAltDatLoe.TabIndex = 4
        Me.GroupAltDatLoe.TabStop = False
        Me.GroupAltDatLoe.Text = "GroupDatAltLoe"
        '
        'LblEineEhtLoeHilfe
        '
        Me.LblEineEhtLoeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEineEhtLoeHilfe.Location = New System.Drawing.Point(299, 102)
        Me.LblEineEhtLoeHilfe.Name = "LblEineEhtLoeHilfe"
        Me.LblEineEhtLoeHilfe.Size = New System.Drawing.Size(34, 23)
        Me.LblEineEhtLoeHilfe.TabIndex = 33
        Me.LblEineEhtLoeHilfe.Text = "?"
        Me.LblEineEhtLoeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAlteSollLoe
        '
        Me.ButtonAlteSollLoe.Location = New System.Drawing.Point(675, 59)
        Me.ButtonAlteSollLoe.Name = "ButtonAlteSollLoe"
        Me.ButtonAlteSollLoe.Size = New System.Drawing.Size(165, 29)
        Me.ButtonAlteSollLoe.TabIndex = 32
        Me.ButtonAlteSollLoe.Text = "Button Alte Soll Loe"
        Me.ButtonAlteSollLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAlteSollLoe.UseVisualStyleBackColor = True
        '
        'ButtonAlteSollAnzNeu
        '
        Me.ButtonAlteSollAnzNeu.Location = New System.Drawing.Point(553, 62)
        Me.ButtonAlteSollAnzNeu.Name = "ButtonAlteSollAnzNeu"
        Me.ButtonAlteSollAnzNeu.Size = New System.Drawing.Size(116, 29)
        Me.ButtonAlteSollAnzNeu.TabIndex = 8
        Me.ButtonAlteSollAnzNeu.Text = "Anzeige neu"
        Me.ButtonAlteSollAnzNeu.UseVisualStyleBackColor = True
        '
        'ButtonAlteZahlLoe
        '
        Me.ButtonAlteZahlLoe.Location = New System.Drawing.Point(619, 31)
        Me.ButtonAlteZahlLoe.Name = "ButtonAlteZahlLoe"
        Me.ButtonAlteZahlLoe.Size = New System.Drawing.Size(172, 29)
        Me.ButtonAlteZahlLoe.TabIndex = 30
        Me.ButtonAlteZahlLoe.Text = "ButtonAlteZahlLoe "
        Me.ButtonAlteZahlLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAlteZahlLoe.UseVisualStyleBackColor = True
        '
        'ButtonAlteZahlAnzNeu
        '
        Me.ButtonAlteZahlAnzNeu.ForeColor = System.Drawing.Color.Black
        Me.ButtonAlteZahlAnzNeu.Location = New System.Drawing.Point(503, 27)
        Me.ButtonAlteZahlAnzNeu.Name = "ButtonAlteZahlAnzNeu"
        Me.ButtonAlteZahlAnzNeu.Size = New System.Drawing.Size(110, 29)
        Me.ButtonAlteZahlAnzNeu.TabIndex = 5
        Me.ButtonAlteZahlAnzNeu.Text = "Anzeige neu"
        Me.ButtonAlteZahlAnzNeu.UseVisualStyleBackColor = True
        '
        'LblAlteZahlHilfe
        '
        Me.LblAlteZahlHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlteZahlHilfe.Location = New System.Drawing.Point(797, 31)
        Me.LblAlteZahlHilfe.Name = "LblAlteZahlHilfe"
        Me.LblAlteZahlHilfe.Size = New System.Drawing.Size(20, 21)
        Me.LblAlteZahlHilfe.TabIndex = 28
        Me.LblAlteZahlHilfe.Text = "?"
        Me.LblAlteZahlHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAlteZahl
        '
        Me.RadioAlteZahl.Location = New System.Drawing.Point(11, 26)
        Me.RadioAlteZahl.Name = "RadioAlteZahl"
        Me.RadioAlteZahl.Size = New System.Drawing.Size(339, 23)
        Me.RadioAlteZahl.TabIndex = 3
        Me.RadioAlteZahl.Text = "alte Zahlungen der markierten Bank bis"
        Me.RadioAlteZahl.UseVisualStyleBackColor = True
        '
        'RadioEinHausLoe
        '
        Me.RadioEinHausLoe.Location = New System.Drawing.Point(410, 102)
        Me.RadioEinHausLoe.Name = "RadioEinHausLoe"
        Me.RadioEinHausLoe.Size = New System.Drawing.Size(231, 23)
        Me.RadioEinHausLoe.TabIndex = 34
        Me.RadioEinHausLoe.TabStop = True
        Me.RadioEinHausLoe.Text = "markiertes Haus löschen ?"
        Me.RadioEinHausLoe.UseVisualStyleBackColor = True
        '
        'LblEinHausLoeHilfe
        '
        Me.LblEinHausLoeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEinHausLoeHilfe.Location = New System.Drawing.Point(635, 104)
        Me.LblEinHausLoeHilfe.Name = "LblEinHausLoeHilfe"
        Me.LblEinHausLoeHilfe.Size = New System.Drawing.Size(45, 21)
        Me.LblEinHausLoeHilfe.TabIndex = 35
        Me.LblEinHausLoeHilfe.Text = "?"
        Me.LblEinHausLoeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'H5PAltDatLoe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1107, 534)
        Me.Controls.Add(Me.GroupAltDatLoe)
        Me.Controls.Add(Me.LblListViewAnzeigeHilfe)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewBanken)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblAltDatLoeUeb1)
        Me.Controls.Add(Me.LblAnzahl)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(234, 223)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PAltDatLoe"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PBuLoe  Buchungen löschen"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupAltDatLoe.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
