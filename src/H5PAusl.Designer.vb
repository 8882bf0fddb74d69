Partial Class H5PAusl
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(H5PAusl))
        Me.GroupAuslAlleEine = New System.Windows.Forms.GroupBox()
        Me.LblAuslAlleHausHilfe = New System.Windows.Forms.Label()
        Me.LblAuslEinMieterHilfe = New System.Windows.Forms.Label()
        Me.RadioAuslEineEht = New System.Windows.Forms.RadioButton()
        Me.RadioAuslAlleHaus = New System.Windows.Forms.RadioButton()
        Me.LblAuslUeb1 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAuslLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAuslDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAuslEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.GroupAuslDatumAbMo = New System.Windows.Forms.GroupBox()
        Me.LblAuslAbMoBisHilfe = New System.Windows.Forms.Label()
        Me.ButtonAuslAbMoAnzNeu = New System.Windows.Forms.Button()
        Me.DTPAuslAbMoBis = New System.Windows.Forms.DateTimePicker()
        Me.LblAuslAbMoBis = New System.Windows.Forms.Label()
        Me.DTPAuslAbMoVon = New System.Windows.Forms.DateTimePicker()
        Me.RadioAuslAbMo = New System.Windows.Forms.RadioButton()
        Me.LblAuslDatumBisHilfe = New System.Windows.Forms.Label()
        Me.ButtonAuslDatumAnzNeu = New System.Windows.Forms.Button()
        Me.DTPAuslDatumBis = New System.Windows.Forms.DateTimePicker()
        Me.DTPAuslDatumVon = New System.Windows.Forms.DateTimePicker()
        Me.LblAuslDatumBis = New System.Windows.Forms.Label()
        Me.RadioAuslDatum = New System.Windows.Forms.RadioButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupAuslAlleEine.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupAuslDatumAbMo.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupAuslAlleEine
        '
        Me.GroupAuslAlleEine.BackColor = System.Drawing.Color.White
        Me.GroupAuslAlleEine.Controls.Add(Me.LblAuslAlleHausHilfe)
        Me.GroupAuslAlleEine.Controls.Add(Me.LblAuslEinMieterHilfe)
        Me.GroupAuslAlleEine.Controls.Add(Me.RadioAuslEineEht)
        Me.GroupAuslAlleEine.Controls.Add(Me.RadioAuslAlleHaus)
        Me.GroupAuslAlleEine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupAuslAlleEine.Location = New System.Drawing.Point(12, 182)
        Me.GroupAuslAlleEine.Name = "GroupAuslAlleEine"
        Me.GroupAuslAlleEine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAuslAlleEine.Size = New System.Drawing.Size(830, 64)
        Me.GroupAuslAlleEine.TabIndex = 2
        Me.GroupAuslAlleEine.TabStop = False
        Me.GroupAuslAlleEine.Text = "Hier bestimmen Sie den Inhalt der Anzeige "
        '
        'LblAuslAlleHausHilfe
        '
        Me.LblAuslAlleHausHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAuslAlleHausHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAuslAlleHausHilfe.Location = New System.Drawing.Point(318, 22)
        Me.LblAuslAlleHausHilfe.Name = "LblAuslAlleHausHilfe"
        Me.LblAuslAlleHausHilfe.Size = New System.Drawing.Size(51, 18)
        Me.LblAuslAlleHausHilfe.TabIndex = 82
        Me.LblAuslAlleHausHilfe.Text = "?"
        Me.LblAuslAlleHausHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAuslEinMieterHilfe
        '
        Me.LblAuslEinMieterHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAuslEinMieterHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAuslEinMieterHilfe.Location = New System.Drawing.Point(772, 22)
        Me.LblAuslEinMieterHilfe.Name = "LblAuslEinMieterHilfe"
        Me.LblAuslEinMieterHilfe.Size = New System.Drawing.Size(36, 19)
        Me.LblAuslEinMieterHilfe.TabIndex = 81
        Me.LblAuslEinMieterHilfe.Text = "?"
        Me.LblAuslEinMieterHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAuslEineEht
        '
        Me.RadioAuslEineEht.AutoSize = True
        Me.RadioAuslEineEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioAuslEineEht.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAuslEineEht.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAuslEineEht.Location = New System.Drawing.Point(388, 21)
        Me.RadioAuslEineEht.Name = "RadioAuslEineEht"
        Me.RadioAuslEineEht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAuslEineEht.Size = New System.Drawing.Size(379, 23)
        Me.RadioAuslEineEht.TabIndex = 5
        Me.RadioAuslEineEht.Text = "Auslagenbuchungen für die markierte Wohnung"
        Me.RadioAuslEineEht.UseVisualStyleBackColor = False
        '
        'RadioAuslAlleHaus
        '
        Me.RadioAuslAlleHaus.AutoSize = True
        Me.RadioAuslAlleHaus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioAuslAlleHaus.Checked = True
        Me.RadioAuslAlleHaus.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAuslAlleHaus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAuslAlleHaus.Location = New System.Drawing.Point(4, 19)
        Me.RadioAuslAlleHaus.Name = "RadioAuslAlleHaus"
        Me.RadioAuslAlleHaus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAuslAlleHaus.Size = New System.Drawing.Size(304, 23)
        Me.RadioAuslAlleHaus.TabIndex = 3
        Me.RadioAuslAlleHaus.TabStop = True
        Me.RadioAuslAlleHaus.Text = "alle Auslagenbuchungen für das Haus"
        Me.RadioAuslAlleHaus.UseVisualStyleBackColor = False
        '
        'LblAuslUeb1
        '
        Me.LblAuslUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAuslUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAuslUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblAuslUeb1.Location = New System.Drawing.Point(19, 70)
        Me.LblAuslUeb1.Name = "LblAuslUeb1"
        Me.LblAuslUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAuslUeb1.Size = New System.Drawing.Size(801, 22)
        Me.LblAuslUeb1.TabIndex = 8
        Me.LblAuslUeb1.Text = "LblAuslUeb1"
        Me.LblAuslUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAuslLoe, Me.MnuAuslDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuAuslEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(948, 30)
        Me.MenuStrip2.TabIndex = 10
        '
        'MnuAuslLoe
        '
        Me.MnuAuslLoe.Name = "MnuAuslLoe"
        Me.MnuAuslLoe.Size = New System.Drawing.Size(196, 26)
        Me.MnuAuslLoe.Text = "markierte Zahlung löschen"
        '
        'MnuAuslDruStart
        '
        Me.MnuAuslDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator34, Me.Druckerschrift, Me.ToolStripSeparator35, Me.Druckvorschau, Me.ToolStripSeparator38, Me.Drucken})
        Me.MnuAuslDruStart.Name = "MnuAuslDruStart"
        Me.MnuAuslDruStart.Size = New System.Drawing.Size(73, 26)
        Me.MnuAuslDruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(183, 6)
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
        Me.MnuAnzStObj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator19, Me.ToolStripSeparator30})
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 26)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(63, 6)
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(63, 6)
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
        'MnuAuslEnde
        '
        Me.MnuAuslEnde.Name = "MnuAuslEnde"
        Me.MnuAuslEnde.Size = New System.Drawing.Size(54, 26)
        Me.MnuAuslEnde.Text = "Ende"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(854, 30)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator3, Me.MnuStWordgO, Me.ToolStripSeparator1})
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator40, Me.MnuBuchSollKaut, Me.ToolStripSeparator14, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator12, Me.MnuBuchAltDatLoe})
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator26, Me.MnuAusEinzM, Me.ToolStripSeparator25, Me.MnuAusEinzE, Me.ToolStripSeparator2, Me.MnuAusAusl, Me.ToolStripSeparator24, Me.MnuAusKaut, Me.ToolStripSeparator23, Me.MnuAusObjAu, Me.ToolStripSeparator22, Me.MnuAusEinUeb, Me.ToolStripSeparator21, Me.MnuAusVorSt, Me.ToolStripSeparator20, Me.MnuAusMWSt, Me.ToolStripSeparator37, Me.MnuAusKonto, Me.ToolStripSeparator36, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator11, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 26)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.ShowShortcutKeys = False
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(191, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(194, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator29, Me.MnuAbrAbr, Me.ToolStripSeparator28, Me.MnuAbrWPla})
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
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator33, Me.MnuSichSich2})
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
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(172, 6)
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
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(19, 95)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(305, 73)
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
        Me.ListViewEhtNr.Location = New System.Drawing.Point(380, 96)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(340, 79)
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
        Me.ListViewAnzeige.Location = New System.Drawing.Point(16, 388)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(712, 92)
        Me.ListViewAnzeige.TabIndex = 4
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'GroupAuslDatumAbMo
        '
        Me.GroupAuslDatumAbMo.BackColor = System.Drawing.Color.White
        Me.GroupAuslDatumAbMo.Controls.Add(Me.LblAuslAbMoBisHilfe)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.ButtonAuslAbMoAnzNeu)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.DTPAuslAbMoBis)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.LblAuslAbMoBis)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.DTPAuslAbMoVon)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.RadioAuslAbMo)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.LblAuslDatumBisHilfe)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.ButtonAuslDatumAnzNeu)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.DTPAuslDatumBis)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.DTPAuslDatumVon)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.LblAuslDatumBis)
        Me.GroupAuslDatumAbMo.Controls.Add(Me.RadioAuslDatum)
        Me.GroupAuslDatumAbMo.Location = New System.Drawing.Point(19, 266)
        Me.GroupAuslDatumAbMo.Name = "GroupAuslDatumAbMo"
        Me.GroupAuslDatumAbMo.Size = New System.Drawing.Size(823, 96)
        Me.GroupAuslDatumAbMo.TabIndex = 3
        Me.GroupAuslDatumAbMo.TabStop = False
        Me.GroupAuslDatumAbMo.Text = "Hier bestimmen Sie die Anzeige nach Buchungsdatum oder Abrechnungsmonat"
        '
        'LblAuslAbMoBisHilfe
        '
        Me.LblAuslAbMoBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblAuslAbMoBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAuslAbMoBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAuslAbMoBisHilfe.Location = New System.Drawing.Point(745, 50)
        Me.LblAuslAbMoBisHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAuslAbMoBisHilfe.Name = "LblAuslAbMoBisHilfe"
        Me.LblAuslAbMoBisHilfe.Size = New System.Drawing.Size(29, 29)
        Me.LblAuslAbMoBisHilfe.TabIndex = 22
        Me.LblAuslAbMoBisHilfe.Text = "?"
        Me.LblAuslAbMoBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAuslAbMoAnzNeu
        '
        Me.ButtonAuslAbMoAnzNeu.Location = New System.Drawing.Point(627, 52)
        Me.ButtonAuslAbMoAnzNeu.Name = "ButtonAuslAbMoAnzNeu"
        Me.ButtonAuslAbMoAnzNeu.Size = New System.Drawing.Size(95, 24)
        Me.ButtonAuslAbMoAnzNeu.TabIndex = 21
        Me.ButtonAuslAbMoAnzNeu.Text = "Anzeige neu"
        Me.ButtonAuslAbMoAnzNeu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAuslAbMoAnzNeu.UseVisualStyleBackColor = True
        '
        'DTPAuslAbMoBis
        '
        Me.DTPAuslAbMoBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAuslAbMoBis.Location = New System.Drawing.Point(494, 52)
        Me.DTPAuslAbMoBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPAuslAbMoBis.Name = "DTPAuslAbMoBis"
        Me.DTPAuslAbMoBis.Size = New System.Drawing.Size(126, 27)
        Me.DTPAuslAbMoBis.TabIndex = 20
        '
        'LblAuslAbMoBis
        '
        Me.LblAuslAbMoBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAuslAbMoBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAuslAbMoBis.Location = New System.Drawing.Point(452, 58)
        Me.LblAuslAbMoBis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAuslAbMoBis.Name = "LblAuslAbMoBis"
        Me.LblAuslAbMoBis.Size = New System.Drawing.Size(34, 20)
        Me.LblAuslAbMoBis.TabIndex = 19
        Me.LblAuslAbMoBis.Text = "bis "
        Me.LblAuslAbMoBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPAuslAbMoVon
        '
        Me.DTPAuslAbMoVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAuslAbMoVon.Location = New System.Drawing.Point(311, 56)
        Me.DTPAuslAbMoVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPAuslAbMoVon.Name = "DTPAuslAbMoVon"
        Me.DTPAuslAbMoVon.Size = New System.Drawing.Size(133, 27)
        Me.DTPAuslAbMoVon.TabIndex = 18
        '
        'RadioAuslAbMo
        '
        Me.RadioAuslAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioAuslAbMo.Location = New System.Drawing.Point(7, 58)
        Me.RadioAuslAbMo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioAuslAbMo.Name = "RadioAuslAbMo"
        Me.RadioAuslAbMo.Size = New System.Drawing.Size(298, 26)
        Me.RadioAuslAbMo.TabIndex = 17
        Me.RadioAuslAbMo.Text = "Anzeige nach Abrechnungsmonat von "
        Me.RadioAuslAbMo.UseVisualStyleBackColor = False
        '
        'LblAuslDatumBisHilfe
        '
        Me.LblAuslDatumBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblAuslDatumBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAuslDatumBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAuslDatumBisHilfe.Location = New System.Drawing.Point(745, 18)
        Me.LblAuslDatumBisHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAuslDatumBisHilfe.Name = "LblAuslDatumBisHilfe"
        Me.LblAuslDatumBisHilfe.Size = New System.Drawing.Size(29, 27)
        Me.LblAuslDatumBisHilfe.TabIndex = 16
        Me.LblAuslDatumBisHilfe.Text = "?"
        Me.LblAuslDatumBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAuslDatumAnzNeu
        '
        Me.ButtonAuslDatumAnzNeu.Location = New System.Drawing.Point(627, 21)
        Me.ButtonAuslDatumAnzNeu.Name = "ButtonAuslDatumAnzNeu"
        Me.ButtonAuslDatumAnzNeu.Size = New System.Drawing.Size(95, 24)
        Me.ButtonAuslDatumAnzNeu.TabIndex = 15
        Me.ButtonAuslDatumAnzNeu.Text = "AnzNeu"
        Me.ButtonAuslDatumAnzNeu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAuslDatumAnzNeu.UseVisualStyleBackColor = True
        '
        'DTPAuslDatumBis
        '
        Me.DTPAuslDatumBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPAuslDatumBis.Location = New System.Drawing.Point(494, 21)
        Me.DTPAuslDatumBis.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPAuslDatumBis.Name = "DTPAuslDatumBis"
        Me.DTPAuslDatumBis.Size = New System.Drawing.Size(126, 27)
        Me.DTPAuslDatumBis.TabIndex = 11
        '
        'DTPAuslDatumVon
        '
        Me.DTPAuslDatumVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPAuslDatumVon.Location = New System.Drawing.Point(296, 21)
        Me.DTPAuslDatumVon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTPAuslDatumVon.Name = "DTPAuslDatumVon"
        Me.DTPAuslDatumVon.Size = New System.Drawing.Size(133, 27)
        Me.DTPAuslDatumVon.TabIndex = 10
        '
        'LblAuslDatumBis
        '
        Me.LblAuslDatumBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAuslDatumBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAuslDatumBis.Location = New System.Drawing.Point(437, 24)
        Me.LblAuslDatumBis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAuslDatumBis.Name = "LblAuslDatumBis"
        Me.LblAuslDatumBis.Size = New System.Drawing.Size(49, 20)
        Me.LblAuslDatumBis.TabIndex = 9
        Me.LblAuslDatumBis.Text = "bis "
        Me.LblAuslDatumBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAuslDatum
        '
        Me.RadioAuslDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioAuslDatum.Checked = True
        Me.RadioAuslDatum.Location = New System.Drawing.Point(7, 20)
        Me.RadioAuslDatum.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioAuslDatum.Name = "RadioAuslDatum"
        Me.RadioAuslDatum.Size = New System.Drawing.Size(281, 26)
        Me.RadioAuslDatum.TabIndex = 8
        Me.RadioAuslDatum.TabStop = True
        Me.RadioAuslDatum.Text = "Anzeige nach Buchungsdatum von "
        Me.RadioAuslDatum.UseVisualStyleBackColor = False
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
        'H5PAusl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(957, 539)
        Me.Controls.Add(Me.GroupAuslDatumAbMo)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.GroupAuslAlleEine)
        Me.Controls.Add(Me.LblAuslUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(211, 215)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PAusl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAusl Auslagen für alle Mieter oder einzelne Mieter"
        Me.GroupAuslAlleEine.ResumeLayout(False)
        Me.GroupAuslAlleEine.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupAuslDatumAbMo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
