Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Verwenden Sie zum Bearbeiten nicht den Code-Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PBuLoe))
        Me.GroupBuLoe1 = New System.Windows.Forms.GroupBox()
        Me.ButtonAlleSollLoe = New System.Windows.Forms.Button()
        Me.ButtonEineBankLoe = New System.Windows.Forms.Button()
        Me.ButtonAlleBankenLoe = New System.Windows.Forms.Button()
        Me.LblEineBankHilfe = New System.Windows.Forms.Label()
        Me.RadioEineBank = New System.Windows.Forms.RadioButton()
        Me.ButtonAlleSollAnzNeu = New System.Windows.Forms.Button()
        Me.LblAlleSollHilfe = New System.Windows.Forms.Label()
        Me.DTPAlleSollBis = New System.Windows.Forms.DateTimePicker()
        Me.DTPAlleSollVon = New System.Windows.Forms.DateTimePicker()
        Me.RadioAlleSoll = New System.Windows.Forms.RadioButton()
        Me.LblAlleBankenHilfe = New System.Windows.Forms.Label()
        Me.RadioAlleBanken = New System.Windows.Forms.RadioButton()
        Me.LblAlleSollBis = New System.Windows.Forms.Label()
        Me.LblBuLoeAnzahl = New System.Windows.Forms.Label()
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
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuLoeEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuBuLoeDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblBuLoeUeb1 = New System.Windows.Forms.Label()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewBanken = New System.Windows.Forms.ListView()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.LblListViewAnzeigeHilfe = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.GroupBuLoe1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBuLoe1
        '
        Me.GroupBuLoe1.BackColor = System.Drawing.Color.White
        Me.GroupBuLoe1.Controls.Add(Me.ButtonAlleSollLoe)
        Me.GroupBuLoe1.Controls.Add(Me.ButtonEineBankLoe)
        Me.GroupBuLoe1.Controls.Add(Me.ButtonAlleBankenLoe)
        Me.GroupBuLoe1.Controls.Add(Me.LblEineBankHilfe)
        Me.GroupBuLoe1.Controls.Add(Me.RadioEineBank)
        Me.GroupBuLoe1.Controls.Add(Me.ButtonAlleSollAnzNeu)
        Me.GroupBuLoe1.Controls.Add(Me.LblAlleSollHilfe)
        Me.GroupBuLoe1.Controls.Add(Me.DTPAlleSollBis)
        Me.GroupBuLoe1.Controls.Add(Me.DTPAlleSollVon)
        Me.GroupBuLoe1.Controls.Add(Me.RadioAlleSoll)
        Me.GroupBuLoe1.Controls.Add(Me.LblAlleBankenHilfe)
        Me.GroupBuLoe1.Controls.Add(Me.RadioAlleBanken)
        Me.GroupBuLoe1.Controls.Add(Me.LblAlleSollBis)
        Me.GroupBuLoe1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBuLoe1.Location = New System.Drawing.Point(12, 166)
        Me.GroupBuLoe1.Name = "GroupBuLoe1"
        Me.GroupBuLoe1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBuLoe1.Size = New System.Drawing.Size(968, 156)
        Me.GroupBuLoe1.TabIndex = 3
        Me.GroupBuLoe1.TabStop = False
        Me.GroupBuLoe1.Text = "GroupBuLoe1"
        '
        'ButtonAlleSollLoe
        '
        Me.ButtonAlleSollLoe.Location = New System.Drawing.Point(777, 90)
        Me.ButtonAlleSollLoe.Name = "ButtonAlleSollLoe"
        Me.ButtonAlleSollLoe.Size = New System.Drawing.Size(102, 23)
        Me.ButtonAlleSollLoe.TabIndex = 33
        Me.ButtonAlleSollLoe.Text = "ButtonAlleSoll"
        Me.ButtonAlleSollLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAlleSollLoe.UseVisualStyleBackColor = True
        '
        'ButtonEineBankLoe
        '
        Me.ButtonEineBankLoe.Location = New System.Drawing.Point(434, 61)
        Me.ButtonEineBankLoe.Name = "ButtonEineBankLoe"
        Me.ButtonEineBankLoe.Size = New System.Drawing.Size(164, 23)
        Me.ButtonEineBankLoe.TabIndex = 32
        Me.ButtonEineBankLoe.Text = "ButtonEineBankLoe"
        Me.ButtonEineBankLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonEineBankLoe.UseVisualStyleBackColor = True
        '
        'ButtonAlleBankenLoe
        '
        Me.ButtonAlleBankenLoe.Location = New System.Drawing.Point(364, 30)
        Me.ButtonAlleBankenLoe.Name = "ButtonAlleBankenLoe"
        Me.ButtonAlleBankenLoe.Size = New System.Drawing.Size(172, 29)
        Me.ButtonAlleBankenLoe.TabIndex = 31
        Me.ButtonAlleBankenLoe.Text = "ButtonAlleBankenLoe "
        Me.ButtonAlleBankenLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonAlleBankenLoe.UseVisualStyleBackColor = True
        '
        'LblEineBankHilfe
        '
        Me.LblEineBankHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEineBankHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEineBankHilfe.Location = New System.Drawing.Point(606, 67)
        Me.LblEineBankHilfe.Name = "LblEineBankHilfe"
        Me.LblEineBankHilfe.Size = New System.Drawing.Size(51, 18)
        Me.LblEineBankHilfe.TabIndex = 26
        Me.LblEineBankHilfe.Text = "?"
        Me.LblEineBankHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioEineBank
        '
        Me.RadioEineBank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioEineBank.ForeColor = System.Drawing.Color.Black
        Me.RadioEineBank.Location = New System.Drawing.Point(12, 65)
        Me.RadioEineBank.Name = "RadioEineBank"
        Me.RadioEineBank.Size = New System.Drawing.Size(415, 23)
        Me.RadioEineBank.TabIndex = 4
        Me.RadioEineBank.Text = "alle Zahlungen anzeigen für das markierte Bankkonto"
        Me.RadioEineBank.UseVisualStyleBackColor = False
        '
        'ButtonAlleSollAnzNeu
        '
        Me.ButtonAlleSollAnzNeu.ForeColor = System.Drawing.Color.Black
        Me.ButtonAlleSollAnzNeu.Location = New System.Drawing.Point(689, 89)
        Me.ButtonAlleSollAnzNeu.Name = "ButtonAlleSollAnzNeu"
        Me.ButtonAlleSollAnzNeu.Size = New System.Drawing.Size(82, 27)
        Me.ButtonAlleSollAnzNeu.TabIndex = 9
        Me.ButtonAlleSollAnzNeu.Text = "Anzeige neu"
        Me.ButtonAlleSollAnzNeu.UseVisualStyleBackColor = True
        '
        'LblAlleSollHilfe
        '
        Me.LblAlleSollHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlleSollHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlleSollHilfe.Location = New System.Drawing.Point(885, 89)
        Me.LblAlleSollHilfe.Name = "LblAlleSollHilfe"
        Me.LblAlleSollHilfe.Size = New System.Drawing.Size(31, 21)
        Me.LblAlleSollHilfe.TabIndex = 24
        Me.LblAlleSollHilfe.Text = "?"
        Me.LblAlleSollHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPAlleSollBis
        '
        Me.DTPAlleSollBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAlleSollBis.Location = New System.Drawing.Point(593, 90)
        Me.DTPAlleSollBis.Name = "DTPAlleSollBis"
        Me.DTPAlleSollBis.Size = New System.Drawing.Size(90, 27)
        Me.DTPAlleSollBis.TabIndex = 8
        '
        'DTPAlleSollVon
        '
        Me.DTPAlleSollVon.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPAlleSollVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPAlleSollVon.Location = New System.Drawing.Point(445, 90)
        Me.DTPAlleSollVon.Name = "DTPAlleSollVon"
        Me.DTPAlleSollVon.Size = New System.Drawing.Size(100, 27)
        Me.DTPAlleSollVon.TabIndex = 7
        '
        'RadioAlleSoll
        '
        Me.RadioAlleSoll.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioAlleSoll.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAlleSoll.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAlleSoll.Location = New System.Drawing.Point(6, 94)
        Me.RadioAlleSoll.Name = "RadioAlleSoll"
        Me.RadioAlleSoll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAlleSoll.Size = New System.Drawing.Size(446, 23)
        Me.RadioAlleSoll.TabIndex = 6
        Me.RadioAlleSoll.Text = "alle Sollstellungen anzeigen der Abrechnungsmonate von "
        Me.RadioAlleSoll.UseVisualStyleBackColor = False
        '
        'LblAlleBankenHilfe
        '
        Me.LblAlleBankenHilfe.BackColor = System.Drawing.Color.White
        Me.LblAlleBankenHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlleBankenHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlleBankenHilfe.Location = New System.Drawing.Point(553, 36)
        Me.LblAlleBankenHilfe.Name = "LblAlleBankenHilfe"
        Me.LblAlleBankenHilfe.Size = New System.Drawing.Size(45, 23)
        Me.LblAlleBankenHilfe.TabIndex = 24
        Me.LblAlleBankenHilfe.Text = "?"
        Me.LblAlleBankenHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAlleBanken
        '
        Me.RadioAlleBanken.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioAlleBanken.Checked = True
        Me.RadioAlleBanken.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAlleBanken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAlleBanken.Location = New System.Drawing.Point(12, 36)
        Me.RadioAlleBanken.Name = "RadioAlleBanken"
        Me.RadioAlleBanken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAlleBanken.Size = New System.Drawing.Size(346, 23)
        Me.RadioAlleBanken.TabIndex = 3
        Me.RadioAlleBanken.TabStop = True
        Me.RadioAlleBanken.Text = "alle Zahlungen anzeigen für alle Bankonten"
        Me.RadioAlleBanken.UseVisualStyleBackColor = False
        '
        'LblAlleSollBis
        '
        Me.LblAlleSollBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAlleSollBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlleSollBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAlleSollBis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAlleSollBis.Location = New System.Drawing.Point(551, 90)
        Me.LblAlleSollBis.Name = "LblAlleSollBis"
        Me.LblAlleSollBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAlleSollBis.Size = New System.Drawing.Size(39, 25)
        Me.LblAlleSollBis.TabIndex = 21
        Me.LblAlleSollBis.Text = "bis "
        Me.LblAlleSollBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBuLoeAnzahl
        '
        Me.LblBuLoeAnzahl.BackColor = System.Drawing.Color.White
        Me.LblBuLoeAnzahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBuLoeAnzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblBuLoeAnzahl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBuLoeAnzahl.ForeColor = System.Drawing.Color.Black
        Me.LblBuLoeAnzahl.Location = New System.Drawing.Point(24, 469)
        Me.LblBuLoeAnzahl.Name = "LblBuLoeAnzahl"
        Me.LblBuLoeAnzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblBuLoeAnzahl.Size = New System.Drawing.Size(101, 23)
        Me.LblBuLoeAnzahl.TabIndex = 16
        Me.LblBuLoeAnzahl.Text = "Anzahl"
        Me.LblBuLoeAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator47, Me.ToolStripSeparator45, Me.ToolStripSeparator3})
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 26)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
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
        'MnuBuLoeEnde
        '
        Me.MnuBuLoeEnde.Name = "MnuBuLoeEnde"
        Me.MnuBuLoeEnde.Size = New System.Drawing.Size(58, 26)
        Me.MnuBuLoeEnde.Text = "Ende "
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuLoeDruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzJour, Me.MnuBuLoeEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1059, 30)
        Me.MenuStrip2.TabIndex = 21
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'MnuBuLoeDruStart
        '
        Me.MnuBuLoeDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator6, Me.Druckerschrift, Me.ToolStripSeparator10, Me.Druckvorschau, Me.ToolStripSeparator11, Me.Drucken})
        Me.MnuBuLoeDruStart.Name = "MnuBuLoeDruStart"
        Me.MnuBuLoeDruStart.Size = New System.Drawing.Size(150, 26)
        Me.MnuBuLoeDruStart.Text = "Buchungen drucken"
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
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(237, 26)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAnzJour
        '
        Me.MnuAnzJour.Name = "MnuAnzJour"
        Me.MnuAnzJour.Size = New System.Drawing.Size(170, 26)
        Me.MnuAnzJour.Text = "Bank-Journal anzeigen"
        '
        'LblBuLoeUeb1
        '
        Me.LblBuLoeUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblBuLoeUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblBuLoeUeb1.Location = New System.Drawing.Point(9, 64)
        Me.LblBuLoeUeb1.Name = "LblBuLoeUeb1"
        Me.LblBuLoeUeb1.Size = New System.Drawing.Size(620, 23)
        Me.LblBuLoeUeb1.TabIndex = 27
        Me.LblBuLoeUeb1.Text = "LblBuLoeUeb1"
        Me.LblBuLoeUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ListViewAnzeige.Location = New System.Drawing.Point(24, 328)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(671, 138)
        Me.ListViewAnzeige.TabIndex = 11
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'LblListViewAnzeigeHilfe
        '
        Me.LblListViewAnzeigeHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblListViewAnzeigeHilfe.Location = New System.Drawing.Point(739, 329)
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
        'H5PBuLoe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1068, 517)
        Me.Controls.Add(Me.LblListViewAnzeigeHilfe)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewBanken)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.LblBuLoeUeb1)
        Me.Controls.Add(Me.GroupBuLoe1)
        Me.Controls.Add(Me.LblBuLoeAnzahl)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(234, 223)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PBuLoe"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PBuLoe  Buchungen löschen"
        Me.GroupBuLoe1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
