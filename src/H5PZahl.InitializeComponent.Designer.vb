Partial Class H5PZahl
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuZahlLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzJour = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzObjAu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuZahlEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtZahlArbeit4 = New System.Windows.Forms.TextBox()
        Me.TxtZahlArbeit3 = New System.Windows.Forms.TextBox()
        Me.TxtZahlArbeit2 = New System.Windows.Forms.TextBox()
        Me.ButtonZahlSp = New System.Windows.Forms.Button()
        Me.TxtZahlText3 = New System.Windows.Forms.TextBox()
        Me.TxtZahlMGSMiete = New System.Windows.Forms.TextBox()
        Me.TxtZahlMMwStBetr = New System.Windows.Forms.TextBox()
        Me.TxtZahlMNK = New System.Windows.Forms.TextBox()
        Me.TxtZahlMKMiete = New System.Windows.Forms.TextBox()
        Me.TxtZahlENK = New System.Windows.Forms.TextBox()
        Me.TxtZahlVStBetr = New System.Windows.Forms.TextBox()
        Me.TxtZahlVStProz = New System.Windows.Forms.TextBox()
        Me.TxtZahlBetr = New System.Windows.Forms.TextBox()
        Me.TxtZahlText2 = New System.Windows.Forms.TextBox()
        Me.TxtZahlText1 = New System.Windows.Forms.TextBox()
        Me.LblZahlArbeit4 = New System.Windows.Forms.Label()
        Me.LblZahlArbeit3 = New System.Windows.Forms.Label()
        Me.LblZahlArbeit2 = New System.Windows.Forms.Label()
        Me.LblZahlArbeit24 = New System.Windows.Forms.Label()
        Me.LblZahlHinweis = New System.Windows.Forms.Label()
        Me.LblZahlUeb1 = New System.Windows.Forms.Label()
        Me.LblZahlMGSMiete = New System.Windows.Forms.Label()
        Me.LblZahlMMwStBetr = New System.Windows.Forms.Label()
        Me.LblZahlAbMoHilfe = New System.Windows.Forms.Label()
        Me.LblZahlDatumHilfe = New System.Windows.Forms.Label()
        Me.LblZahlMNK = New System.Windows.Forms.Label()
        Me.LblZahlMKMiete = New System.Windows.Forms.Label()
        Me.LblZahlENK = New System.Windows.Forms.Label()
        Me.LblZahlVStBetr = New System.Windows.Forms.Label()
        Me.LblZahlVStProz = New System.Windows.Forms.Label()
        Me.LblZahlBetr = New System.Windows.Forms.Label()
        Me.LblZahlTexte = New System.Windows.Forms.Label()
        Me.LblZahlAbMo = New System.Windows.Forms.Label()
        Me.LblZahlDatum = New System.Windows.Forms.Label()
        Me.DTPZahlDatum = New System.Windows.Forms.DateTimePicker()
        Me.DTPZahlAbMo = New System.Windows.Forms.DateTimePicker()
        Me.LblZahlBetrHilfe = New System.Windows.Forms.Label()
        Me.LblZahlVStProzHilfe = New System.Windows.Forms.Label()
        Me.LblZahlVStBetrHilfe = New System.Windows.Forms.Label()
        Me.LblZahlENKHilfe = New System.Windows.Forms.Label()
        Me.LblZahlMKMieteHilfe = New System.Windows.Forms.Label()
        Me.LblZahlArbeit24Hilfe = New System.Windows.Forms.Label()
        Me.LblZahlSpHilfe = New System.Windows.Forms.Label()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblZahlUeb1Hilfe = New System.Windows.Forms.Label()
        Me.LblZahlSpEnde = New System.Windows.Forms.Label()
        Me.LblZahlERueck1 = New System.Windows.Forms.Label()
        Me.TxtZahlERueck1 = New System.Windows.Forms.TextBox()
        Me.TxtZahlERueck2 = New System.Windows.Forms.TextBox()
        Me.TxtZahlERueck3 = New System.Windows.Forms.TextBox()
        Me.TxtZahlERueck4 = New System.Windows.Forms.TextBox()
        Me.LblZahlERueck2 = New System.Windows.Forms.Label()
        Me.LblZahlERueck3 = New System.Windows.Forms.Label()
        Me.LblZahlERueck4 = New System.Windows.Forms.Label()
        Me.LblZahlERueck1Hilfe = New System.Windows.Forms.Label()
        Me.LblZahlKESt = New System.Windows.Forms.Label()
        Me.LblZahlSoli = New System.Windows.Forms.Label()
        Me.LblZahlKEStHilfe = New System.Windows.Forms.Label()
        Me.LblZahlSoliHilfe = New System.Windows.Forms.Label()
        Me.TxtZahlKESt = New System.Windows.Forms.TextBox()
        Me.TxtZahlSoli = New System.Windows.Forms.TextBox()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewBanken = New System.Windows.Forms.ListView()
        Me.ListViewZahlAlt = New System.Windows.Forms.ListView()
        Me.LblListViewZahlAltHilfe = New System.Windows.Forms.Label()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewBuTexte = New System.Windows.Forms.ListView()
        Me.LblZahlMGSMieteHilfe = New System.Windows.Forms.Label()
        Me.LblZahlMNKHilfe = New System.Windows.Forms.Label()
        Me.LblZahlMMwStBetrHilfe = New System.Windows.Forms.Label()
        Me.LblZahlAufteilungBetr = New System.Windows.Forms.Label()
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView()
        Me.ButtonListViewVKtoNr = New System.Windows.Forms.Button()
        Me.ButtonListViewEhtNr = New System.Windows.Forms.Button()
        Me.LblZahlMSummeText = New System.Windows.Forms.Label()
        Me.LblZahlMSummeBetr = New System.Windows.Forms.Label()
        Me.LblZahlESummeText = New System.Windows.Forms.Label()
        Me.LblZahlESummeBetr = New System.Windows.Forms.Label()
        Me.ButtonZahlAbbruch = New System.Windows.Forms.Button()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowDrop = True
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuZahlLoe, Me.MnuAnzJour, Me.MnuAnzEhtKtoAuszug, Me.MnuAnzEhtStamm, Me.MnuAnzObjAu, Me.MnuZahlEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(4, 27)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(969, 26)
        Me.MenuStrip2.TabIndex = 61
        '
        'MnuZahlLoe
        '
        Me.MnuZahlLoe.Name = "MnuZahlLoe"
        Me.MnuZahlLoe.Size = New System.Drawing.Size(170, 22)
        Me.MnuZahlLoe.Text = "letzte Zahlung löschen"
        '
        'MnuAnzJour
        '
        Me.MnuAnzJour.Name = "MnuAnzJour"
        Me.MnuAnzJour.Size = New System.Drawing.Size(170, 22)
        Me.MnuAnzJour.Text = "Bank-Journal anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(264, 22)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug der Wohnung anzeigen"
        '
        'MnuAnzEhtStamm
        '
        Me.MnuAnzEhtStamm.Name = "MnuAnzEhtStamm"
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(237, 22)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAnzObjAu
        '
        Me.MnuAnzObjAu.Name = "MnuAnzObjAu"
        Me.MnuAnzObjAu.Size = New System.Drawing.Size(189, 22)
        Me.MnuAnzObjAu.Text = "Ausgabenkonto anzeigen"
        '
        'MnuZahlEnde
        '
        Me.MnuZahlEnde.Name = "MnuZahlEnde"
        Me.MnuZahlEnde.Size = New System.Drawing.Size(54, 22)
        Me.MnuZahlEnde.Text = "Ende"
        '
        'TxtZahlArbeit4
        '
        Me.TxtZahlArbeit4.AcceptsReturn = True
        Me.TxtZahlArbeit4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlArbeit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlArbeit4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlArbeit4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlArbeit4.Location = New System.Drawing.Point(512, 361)
        Me.TxtZahlArbeit4.MaxLength = 0
        Me.TxtZahlArbeit4.Name = "TxtZahlArbeit4"
        Me.TxtZahlArbeit4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlArbeit4.Size = New System.Drawing.Size(126, 25)
        Me.TxtZahlArbeit4.TabIndex = 32
        Me.TxtZahlArbeit4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlArbeit3
        '
        Me.TxtZahlArbeit3.AcceptsReturn = True
        Me.TxtZahlArbeit3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlArbeit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlArbeit3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlArbeit3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlArbeit3.Location = New System.Drawing.Point(388, 361)
        Me.TxtZahlArbeit3.MaxLength = 0
        Me.TxtZahlArbeit3.Name = "TxtZahlArbeit3"
        Me.TxtZahlArbeit3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlArbeit3.Size = New System.Drawing.Size(117, 25)
        Me.TxtZahlArbeit3.TabIndex = 31
        Me.TxtZahlArbeit3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlArbeit2
        '
        Me.TxtZahlArbeit2.AcceptsReturn = True
        Me.TxtZahlArbeit2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlArbeit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlArbeit2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlArbeit2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlArbeit2.Location = New System.Drawing.Point(278, 361)
        Me.TxtZahlArbeit2.MaxLength = 0
        Me.TxtZahlArbeit2.Name = "TxtZahlArbeit2"
        Me.TxtZahlArbeit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlArbeit2.Size = New System.Drawing.Size(92, 25)
        Me.TxtZahlArbeit2.TabIndex = 30
        Me.TxtZahlArbeit2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonZahlSp
        '
        Me.ButtonZahlSp.BackColor = System.Drawing.Color.White
        Me.ButtonZahlSp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonZahlSp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonZahlSp.Location = New System.Drawing.Point(685, 479)
        Me.ButtonZahlSp.Name = "ButtonZahlSp"
        Me.ButtonZahlSp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonZahlSp.Size = New System.Drawing.Size(92, 25)
        Me.ButtonZahlSp.TabIndex = 35
        Me.ButtonZahlSp.Text = "&speichern"
        Me.ButtonZahlSp.UseVisualStyleBackColor = False
        '
        'TxtZahlText3
        '
        Me.TxtZahlText3.AcceptsReturn = True
        Me.TxtZahlText3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlText3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlText3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlText3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZahlText3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlText3.Location = New System.Drawing.Point(388, 144)
        Me.TxtZahlText3.MaxLength = 15
        Me.TxtZahlText3.Name = "TxtZahlText3"
        Me.TxtZahlText3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlText3.Size = New System.Drawing.Size(94, 23)
        Me.TxtZahlText3.TabIndex = 7
        '
        'TxtZahlMGSMiete
        '
        Me.TxtZahlMGSMiete.AcceptsReturn = True
        Me.TxtZahlMGSMiete.BackColor = System.Drawing.Color.White
        Me.TxtZahlMGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlMGSMiete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlMGSMiete.ForeColor = System.Drawing.Color.Black
        Me.TxtZahlMGSMiete.Location = New System.Drawing.Point(128, 485)
        Me.TxtZahlMGSMiete.MaxLength = 0
        Me.TxtZahlMGSMiete.Name = "TxtZahlMGSMiete"
        Me.TxtZahlMGSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlMGSMiete.Size = New System.Drawing.Size(90, 25)
        Me.TxtZahlMGSMiete.TabIndex = 24
        Me.TxtZahlMGSMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlMMwStBetr
        '
        Me.TxtZahlMMwStBetr.AcceptsReturn = True
        Me.TxtZahlMMwStBetr.BackColor = System.Drawing.Color.White
        Me.TxtZahlMMwStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlMMwStBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlMMwStBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlMMwStBetr.Location = New System.Drawing.Point(125, 563)
        Me.TxtZahlMMwStBetr.MaxLength = 0
        Me.TxtZahlMMwStBetr.Name = "TxtZahlMMwStBetr"
        Me.TxtZahlMMwStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlMMwStBetr.Size = New System.Drawing.Size(89, 25)
        Me.TxtZahlMMwStBetr.TabIndex = 27
        Me.TxtZahlMMwStBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlMNK
        '
        Me.TxtZahlMNK.AcceptsReturn = True
        Me.TxtZahlMNK.BackColor = System.Drawing.Color.White
        Me.TxtZahlMNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlMNK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlMNK.ForeColor = System.Drawing.Color.Black
        Me.TxtZahlMNK.Location = New System.Drawing.Point(128, 513)
        Me.TxtZahlMNK.MaxLength = 0
        Me.TxtZahlMNK.Name = "TxtZahlMNK"
        Me.TxtZahlMNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlMNK.Size = New System.Drawing.Size(90, 25)
        Me.TxtZahlMNK.TabIndex = 25
        Me.TxtZahlMNK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlMKMiete
        '
        Me.TxtZahlMKMiete.AcceptsReturn = True
        Me.TxtZahlMKMiete.BackColor = System.Drawing.Color.White
        Me.TxtZahlMKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlMKMiete.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlMKMiete.ForeColor = System.Drawing.Color.Black
        Me.TxtZahlMKMiete.Location = New System.Drawing.Point(128, 456)
        Me.TxtZahlMKMiete.MaxLength = 0
        Me.TxtZahlMKMiete.Name = "TxtZahlMKMiete"
        Me.TxtZahlMKMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlMKMiete.Size = New System.Drawing.Size(90, 25)
        Me.TxtZahlMKMiete.TabIndex = 23
        Me.TxtZahlMKMiete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlENK
        '
        Me.TxtZahlENK.AcceptsReturn = True
        Me.TxtZahlENK.BackColor = System.Drawing.Color.White
        Me.TxtZahlENK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlENK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlENK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZahlENK.ForeColor = System.Drawing.Color.Black
        Me.TxtZahlENK.Location = New System.Drawing.Point(107, 297)
        Me.TxtZahlENK.MaxLength = 0
        Me.TxtZahlENK.Name = "TxtZahlENK"
        Me.TxtZahlENK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlENK.Size = New System.Drawing.Size(91, 25)
        Me.TxtZahlENK.TabIndex = 18
        Me.TxtZahlENK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlVStBetr
        '
        Me.TxtZahlVStBetr.AcceptsReturn = True
        Me.TxtZahlVStBetr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlVStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlVStBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlVStBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlVStBetr.Location = New System.Drawing.Point(505, 242)
        Me.TxtZahlVStBetr.MaxLength = 0
        Me.TxtZahlVStBetr.Name = "TxtZahlVStBetr"
        Me.TxtZahlVStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlVStBetr.Size = New System.Drawing.Size(96, 25)
        Me.TxtZahlVStBetr.TabIndex = 13
        Me.TxtZahlVStBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlVStProz
        '
        Me.TxtZahlVStProz.AcceptsReturn = True
        Me.TxtZahlVStProz.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlVStProz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlVStProz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlVStProz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlVStProz.Location = New System.Drawing.Point(340, 241)
        Me.TxtZahlVStProz.MaxLength = 0
        Me.TxtZahlVStProz.Name = "TxtZahlVStProz"
        Me.TxtZahlVStProz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlVStProz.Size = New System.Drawing.Size(41, 25)
        Me.TxtZahlVStProz.TabIndex = 12
        Me.TxtZahlVStProz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlBetr
        '
        Me.TxtZahlBetr.AcceptsReturn = True
        Me.TxtZahlBetr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlBetr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlBetr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlBetr.Location = New System.Drawing.Point(110, 243)
        Me.TxtZahlBetr.MaxLength = 0
        Me.TxtZahlBetr.Name = "TxtZahlBetr"
        Me.TxtZahlBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlBetr.Size = New System.Drawing.Size(96, 25)
        Me.TxtZahlBetr.TabIndex = 11
        Me.TxtZahlBetr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlText2
        '
        Me.TxtZahlText2.AcceptsReturn = True
        Me.TxtZahlText2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlText2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlText2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlText2.Location = New System.Drawing.Point(265, 143)
        Me.TxtZahlText2.MaxLength = 15
        Me.TxtZahlText2.Name = "TxtZahlText2"
        Me.TxtZahlText2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlText2.Size = New System.Drawing.Size(118, 25)
        Me.TxtZahlText2.TabIndex = 6
        '
        'TxtZahlText1
        '
        Me.TxtZahlText1.AcceptsReturn = True
        Me.TxtZahlText1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtZahlText1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlText1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtZahlText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtZahlText1.Location = New System.Drawing.Point(138, 147)
        Me.TxtZahlText1.MaxLength = 15
        Me.TxtZahlText1.Name = "TxtZahlText1"
        Me.TxtZahlText1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtZahlText1.Size = New System.Drawing.Size(118, 25)
        Me.TxtZahlText1.TabIndex = 5
        '
        'LblZahlArbeit4
        '
        Me.LblZahlArbeit4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit4.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit4.Location = New System.Drawing.Point(509, 340)
        Me.LblZahlArbeit4.Name = "LblZahlArbeit4"
        Me.LblZahlArbeit4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit4.Size = New System.Drawing.Size(129, 18)
        Me.LblZahlArbeit4.TabIndex = 59
        Me.LblZahlArbeit4.Text = "Handwerker EUR"
        Me.LblZahlArbeit4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit3
        '
        Me.LblZahlArbeit3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit3.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit3.Location = New System.Drawing.Point(385, 340)
        Me.LblZahlArbeit3.Name = "LblZahlArbeit3"
        Me.LblZahlArbeit3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit3.Size = New System.Drawing.Size(119, 18)
        Me.LblZahlArbeit3.TabIndex = 58
        Me.LblZahlArbeit3.Text = "Dienstleistungen EUR"
        Me.LblZahlArbeit3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit2
        '
        Me.LblZahlArbeit2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit2.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit2.Location = New System.Drawing.Point(276, 340)
        Me.LblZahlArbeit2.Name = "LblZahlArbeit2"
        Me.LblZahlArbeit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit2.Size = New System.Drawing.Size(94, 18)
        Me.LblZahlArbeit2.TabIndex = 57
        Me.LblZahlArbeit2.Text = "Anstellung EUR"
        Me.LblZahlArbeit2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit24
        '
        Me.LblZahlArbeit24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlArbeit24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlArbeit24.ForeColor = System.Drawing.Color.Black
        Me.LblZahlArbeit24.Location = New System.Drawing.Point(273, 317)
        Me.LblZahlArbeit24.Name = "LblZahlArbeit24"
        Me.LblZahlArbeit24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlArbeit24.Size = New System.Drawing.Size(577, 20)
        Me.LblZahlArbeit24.TabIndex = 55
        Me.LblZahlArbeit24.Text = "Lohnanteile für Haushaltsnahe Beschäftigungen und Dienstleistungen nach § 35a ESt" &
    "G"
        Me.LblZahlArbeit24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlHinweis
        '
        Me.LblZahlHinweis.BackColor = System.Drawing.Color.White
        Me.LblZahlHinweis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlHinweis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlHinweis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlHinweis.ForeColor = System.Drawing.Color.Black
        Me.LblZahlHinweis.Location = New System.Drawing.Point(154, 195)
        Me.LblZahlHinweis.Name = "LblZahlHinweis"
        Me.LblZahlHinweis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlHinweis.Size = New System.Drawing.Size(501, 29)
        Me.LblZahlHinweis.TabIndex = 54
        Me.LblZahlHinweis.Text = "LblZahlHinweis"
        Me.LblZahlHinweis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlUeb1
        '
        Me.LblZahlUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlUeb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblZahlUeb1.Location = New System.Drawing.Point(5, 54)
        Me.LblZahlUeb1.Name = "LblZahlUeb1"
        Me.LblZahlUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlUeb1.Size = New System.Drawing.Size(721, 22)
        Me.LblZahlUeb1.TabIndex = 53
        Me.LblZahlUeb1.Text = "LblZahlUeb1"
        Me.LblZahlUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlMGSMiete
        '
        Me.LblZahlMGSMiete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlMGSMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMGSMiete.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlMGSMiete.ForeColor = System.Drawing.Color.Black
        Me.LblZahlMGSMiete.Location = New System.Drawing.Point(3, 491)
        Me.LblZahlMGSMiete.Name = "LblZahlMGSMiete"
        Me.LblZahlMGSMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlMGSMiete.Size = New System.Drawing.Size(126, 19)
        Me.LblZahlMGSMiete.TabIndex = 49
        Me.LblZahlMGSMiete.Text = "Garage/Stellp. "
        Me.LblZahlMGSMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlMMwStBetr
        '
        Me.LblZahlMMwStBetr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlMMwStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMMwStBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlMMwStBetr.ForeColor = System.Drawing.Color.Black
        Me.LblZahlMMwStBetr.Location = New System.Drawing.Point(11, 565)
        Me.LblZahlMMwStBetr.Name = "LblZahlMMwStBetr"
        Me.LblZahlMMwStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlMMwStBetr.Size = New System.Drawing.Size(108, 20)
        Me.LblZahlMMwStBetr.TabIndex = 48
        Me.LblZahlMMwStBetr.Text = "MwSt. "
        Me.LblZahlMMwStBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlAbMoHilfe
        '
        Me.LblZahlAbMoHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlAbMoHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlAbMoHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlAbMoHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlAbMoHilfe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblZahlAbMoHilfe.Location = New System.Drawing.Point(242, 129)
        Me.LblZahlAbMoHilfe.Name = "LblZahlAbMoHilfe"
        Me.LblZahlAbMoHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlAbMoHilfe.Size = New System.Drawing.Size(36, 16)
        Me.LblZahlAbMoHilfe.TabIndex = 34
        Me.LblZahlAbMoHilfe.Text = "?"
        Me.LblZahlAbMoHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlDatumHilfe
        '
        Me.LblZahlDatumHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlDatumHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlDatumHilfe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlDatumHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlDatumHilfe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblZahlDatumHilfe.Location = New System.Drawing.Point(246, 107)
        Me.LblZahlDatumHilfe.Name = "LblZahlDatumHilfe"
        Me.LblZahlDatumHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlDatumHilfe.Size = New System.Drawing.Size(34, 17)
        Me.LblZahlDatumHilfe.TabIndex = 44
        Me.LblZahlDatumHilfe.Text = "?"
        Me.LblZahlDatumHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlMNK
        '
        Me.LblZahlMNK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlMNK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMNK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlMNK.ForeColor = System.Drawing.Color.Black
        Me.LblZahlMNK.Location = New System.Drawing.Point(17, 516)
        Me.LblZahlMNK.Name = "LblZahlMNK"
        Me.LblZahlMNK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlMNK.Size = New System.Drawing.Size(102, 25)
        Me.LblZahlMNK.TabIndex = 40
        Me.LblZahlMNK.Text = "MNK"
        Me.LblZahlMNK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlMKMiete
        '
        Me.LblZahlMKMiete.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlMKMiete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMKMiete.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlMKMiete.ForeColor = System.Drawing.Color.Black
        Me.LblZahlMKMiete.Location = New System.Drawing.Point(3, 464)
        Me.LblZahlMKMiete.Name = "LblZahlMKMiete"
        Me.LblZahlMKMiete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlMKMiete.Size = New System.Drawing.Size(116, 19)
        Me.LblZahlMKMiete.TabIndex = 39
        Me.LblZahlMKMiete.Text = "KMiete "
        Me.LblZahlMKMiete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlENK
        '
        Me.LblZahlENK.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlENK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlENK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlENK.ForeColor = System.Drawing.Color.Black
        Me.LblZahlENK.Location = New System.Drawing.Point(0, 297)
        Me.LblZahlENK.Name = "LblZahlENK"
        Me.LblZahlENK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlENK.Size = New System.Drawing.Size(103, 17)
        Me.LblZahlENK.TabIndex = 38
        Me.LblZahlENK.Text = "lfd. ENK"
        Me.LblZahlENK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlVStBetr
        '
        Me.LblZahlVStBetr.BackColor = System.Drawing.Color.White
        Me.LblZahlVStBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlVStBetr.ForeColor = System.Drawing.Color.Black
        Me.LblZahlVStBetr.Location = New System.Drawing.Point(416, 241)
        Me.LblZahlVStBetr.Name = "LblZahlVStBetr"
        Me.LblZahlVStBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlVStBetr.Size = New System.Drawing.Size(83, 22)
        Me.LblZahlVStBetr.TabIndex = 37
        Me.LblZahlVStBetr.Text = "Vorsteuer EUR "
        Me.LblZahlVStBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlVStProz
        '
        Me.LblZahlVStProz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlVStProz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStProz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlVStProz.ForeColor = System.Drawing.Color.Black
        Me.LblZahlVStProz.Location = New System.Drawing.Point(246, 243)
        Me.LblZahlVStProz.Name = "LblZahlVStProz"
        Me.LblZahlVStProz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlVStProz.Size = New System.Drawing.Size(88, 21)
        Me.LblZahlVStProz.TabIndex = 36
        Me.LblZahlVStProz.Text = "Vorsteuer %"
        Me.LblZahlVStProz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlBetr
        '
        Me.LblZahlBetr.BackColor = System.Drawing.Color.White
        Me.LblZahlBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlBetr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlBetr.ForeColor = System.Drawing.Color.Black
        Me.LblZahlBetr.Location = New System.Drawing.Point(-4, 247)
        Me.LblZahlBetr.Name = "LblZahlBetr"
        Me.LblZahlBetr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlBetr.Size = New System.Drawing.Size(111, 19)
        Me.LblZahlBetr.TabIndex = 35
        Me.LblZahlBetr.Text = "Zahlungsbetrag EUR "
        Me.LblZahlBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlTexte
        '
        Me.LblZahlTexte.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlTexte.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlTexte.ForeColor = System.Drawing.Color.Black
        Me.LblZahlTexte.Location = New System.Drawing.Point(0, 148)
        Me.LblZahlTexte.Name = "LblZahlTexte"
        Me.LblZahlTexte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlTexte.Size = New System.Drawing.Size(134, 16)
        Me.LblZahlTexte.TabIndex = 133
        Me.LblZahlTexte.Text = "Buchungstexte eingeben "
        Me.LblZahlTexte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlAbMo
        '
        Me.LblZahlAbMo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlAbMo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlAbMo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlAbMo.ForeColor = System.Drawing.Color.Black
        Me.LblZahlAbMo.Location = New System.Drawing.Point(3, 128)
        Me.LblZahlAbMo.Name = "LblZahlAbMo"
        Me.LblZahlAbMo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlAbMo.Size = New System.Drawing.Size(132, 18)
        Me.LblZahlAbMo.TabIndex = 132
        Me.LblZahlAbMo.Text = "Abrechnungsmonat "
        Me.LblZahlAbMo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlDatum
        '
        Me.LblZahlDatum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblZahlDatum.ForeColor = System.Drawing.Color.Black
        Me.LblZahlDatum.Location = New System.Drawing.Point(7, 107)
        Me.LblZahlDatum.Name = "LblZahlDatum"
        Me.LblZahlDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblZahlDatum.Size = New System.Drawing.Size(128, 17)
        Me.LblZahlDatum.TabIndex = 131
        Me.LblZahlDatum.Text = "Buchungsdatum "
        Me.LblZahlDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DTPZahlDatum
        '
        Me.DTPZahlDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPZahlDatum.Location = New System.Drawing.Point(138, 104)
        Me.DTPZahlDatum.Name = "DTPZahlDatum"
        Me.DTPZahlDatum.ShowCheckBox = True
        Me.DTPZahlDatum.Size = New System.Drawing.Size(98, 25)
        Me.DTPZahlDatum.TabIndex = 3
        '
        'DTPZahlAbMo
        '
        Me.DTPZahlAbMo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPZahlAbMo.Location = New System.Drawing.Point(140, 127)
        Me.DTPZahlAbMo.Name = "DTPZahlAbMo"
        Me.DTPZahlAbMo.Size = New System.Drawing.Size(102, 25)
        Me.DTPZahlAbMo.TabIndex = 4
        '
        'LblZahlBetrHilfe
        '
        Me.LblZahlBetrHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlBetrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlBetrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlBetrHilfe.Location = New System.Drawing.Point(208, 245)
        Me.LblZahlBetrHilfe.Name = "LblZahlBetrHilfe"
        Me.LblZahlBetrHilfe.Size = New System.Drawing.Size(34, 19)
        Me.LblZahlBetrHilfe.TabIndex = 67
        Me.LblZahlBetrHilfe.Text = "?"
        Me.LblZahlBetrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlVStProzHilfe
        '
        Me.LblZahlVStProzHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlVStProzHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStProzHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlVStProzHilfe.Location = New System.Drawing.Point(387, 241)
        Me.LblZahlVStProzHilfe.Name = "LblZahlVStProzHilfe"
        Me.LblZahlVStProzHilfe.Size = New System.Drawing.Size(21, 18)
        Me.LblZahlVStProzHilfe.TabIndex = 0
        Me.LblZahlVStProzHilfe.Text = "?"
        Me.LblZahlVStProzHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlVStBetrHilfe
        '
        Me.LblZahlVStBetrHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlVStBetrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlVStBetrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlVStBetrHilfe.Location = New System.Drawing.Point(607, 246)
        Me.LblZahlVStBetrHilfe.Name = "LblZahlVStBetrHilfe"
        Me.LblZahlVStBetrHilfe.Size = New System.Drawing.Size(25, 21)
        Me.LblZahlVStBetrHilfe.TabIndex = 71
        Me.LblZahlVStBetrHilfe.Text = "?"
        Me.LblZahlVStBetrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlENKHilfe
        '
        Me.LblZahlENKHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlENKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlENKHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlENKHilfe.Location = New System.Drawing.Point(203, 294)
        Me.LblZahlENKHilfe.Name = "LblZahlENKHilfe"
        Me.LblZahlENKHilfe.Size = New System.Drawing.Size(18, 24)
        Me.LblZahlENKHilfe.TabIndex = 73
        Me.LblZahlENKHilfe.Text = "?"
        Me.LblZahlENKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlMKMieteHilfe
        '
        Me.LblZahlMKMieteHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlMKMieteHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMKMieteHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlMKMieteHilfe.Location = New System.Drawing.Point(220, 461)
        Me.LblZahlMKMieteHilfe.Name = "LblZahlMKMieteHilfe"
        Me.LblZahlMKMieteHilfe.Size = New System.Drawing.Size(29, 22)
        Me.LblZahlMKMieteHilfe.TabIndex = 75
        Me.LblZahlMKMieteHilfe.Text = "?"
        Me.LblZahlMKMieteHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlArbeit24Hilfe
        '
        Me.LblZahlArbeit24Hilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlArbeit24Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlArbeit24Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlArbeit24Hilfe.Location = New System.Drawing.Point(856, 317)
        Me.LblZahlArbeit24Hilfe.Name = "LblZahlArbeit24Hilfe"
        Me.LblZahlArbeit24Hilfe.Size = New System.Drawing.Size(16, 20)
        Me.LblZahlArbeit24Hilfe.TabIndex = 79
        Me.LblZahlArbeit24Hilfe.Text = "?"
        Me.LblZahlArbeit24Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlSpHilfe
        '
        Me.LblZahlSpHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlSpHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSpHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlSpHilfe.Location = New System.Drawing.Point(783, 486)
        Me.LblZahlSpHilfe.Name = "LblZahlSpHilfe"
        Me.LblZahlSpHilfe.Size = New System.Drawing.Size(21, 18)
        Me.LblZahlSpHilfe.TabIndex = 80
        Me.LblZahlSpHilfe.Text = "?"
        Me.LblZahlSpHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator8, Me.MnuStVKto, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator6, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStAnw, Me.ToolStripSeparator3, Me.MnuStTermigO, Me.ToolStripSeparator1, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 25)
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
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
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator38, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator11, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 25)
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
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(213, 6)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator2, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMwSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator5, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 25)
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
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator31, Me.MnuAbrAbr, Me.ToolStripSeparator30, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 25)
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
        Me.MnuSich.Size = New System.Drawing.Size(77, 25)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(148, 26)
        Me.MnuSichSich1.Text = "MnuSich1"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(145, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(148, 26)
        Me.MnuSichSich2.Text = "MnuSich2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(5, -2)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(920, 29)
        Me.MenuStrip1.TabIndex = 64
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 25)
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
        'LblZahlUeb1Hilfe
        '
        Me.LblZahlUeb1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlUeb1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlUeb1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlUeb1Hilfe.Location = New System.Drawing.Point(732, 54)
        Me.LblZahlUeb1Hilfe.Name = "LblZahlUeb1Hilfe"
        Me.LblZahlUeb1Hilfe.Size = New System.Drawing.Size(35, 25)
        Me.LblZahlUeb1Hilfe.TabIndex = 82
        Me.LblZahlUeb1Hilfe.Text = "?"
        Me.LblZahlUeb1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlSpEnde
        '
        Me.LblZahlSpEnde.BackColor = System.Drawing.Color.White
        Me.LblZahlSpEnde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSpEnde.Location = New System.Drawing.Point(696, 507)
        Me.LblZahlSpEnde.Name = "LblZahlSpEnde"
        Me.LblZahlSpEnde.Size = New System.Drawing.Size(112, 18)
        Me.LblZahlSpEnde.TabIndex = 88
        Me.LblZahlSpEnde.Text = "speichern Ende"
        Me.LblZahlSpEnde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlERueck1
        '
        Me.LblZahlERueck1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlERueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlERueck1.ForeColor = System.Drawing.Color.Black
        Me.LblZahlERueck1.Location = New System.Drawing.Point(11, 324)
        Me.LblZahlERueck1.Name = "LblZahlERueck1"
        Me.LblZahlERueck1.Size = New System.Drawing.Size(93, 20)
        Me.LblZahlERueck1.TabIndex = 89
        Me.LblZahlERueck1.Text = "Rücklage 1 "
        Me.LblZahlERueck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtZahlERueck1
        '
        Me.TxtZahlERueck1.BackColor = System.Drawing.Color.White
        Me.TxtZahlERueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlERueck1.Location = New System.Drawing.Point(108, 324)
        Me.TxtZahlERueck1.Name = "TxtZahlERueck1"
        Me.TxtZahlERueck1.Size = New System.Drawing.Size(89, 25)
        Me.TxtZahlERueck1.TabIndex = 19
        Me.TxtZahlERueck1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlERueck2
        '
        Me.TxtZahlERueck2.BackColor = System.Drawing.Color.White
        Me.TxtZahlERueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlERueck2.Location = New System.Drawing.Point(108, 350)
        Me.TxtZahlERueck2.Name = "TxtZahlERueck2"
        Me.TxtZahlERueck2.Size = New System.Drawing.Size(89, 25)
        Me.TxtZahlERueck2.TabIndex = 20
        Me.TxtZahlERueck2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlERueck3
        '
        Me.TxtZahlERueck3.BackColor = System.Drawing.Color.White
        Me.TxtZahlERueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlERueck3.Location = New System.Drawing.Point(108, 370)
        Me.TxtZahlERueck3.Name = "TxtZahlERueck3"
        Me.TxtZahlERueck3.Size = New System.Drawing.Size(89, 25)
        Me.TxtZahlERueck3.TabIndex = 21
        Me.TxtZahlERueck3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlERueck4
        '
        Me.TxtZahlERueck4.BackColor = System.Drawing.Color.White
        Me.TxtZahlERueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlERueck4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZahlERueck4.Location = New System.Drawing.Point(110, 391)
        Me.TxtZahlERueck4.Name = "TxtZahlERueck4"
        Me.TxtZahlERueck4.Size = New System.Drawing.Size(89, 23)
        Me.TxtZahlERueck4.TabIndex = 22
        Me.TxtZahlERueck4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblZahlERueck2
        '
        Me.LblZahlERueck2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlERueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlERueck2.ForeColor = System.Drawing.Color.Black
        Me.LblZahlERueck2.Location = New System.Drawing.Point(12, 350)
        Me.LblZahlERueck2.Name = "LblZahlERueck2"
        Me.LblZahlERueck2.Size = New System.Drawing.Size(95, 18)
        Me.LblZahlERueck2.TabIndex = 94
        Me.LblZahlERueck2.Text = "Rücklage 2 "
        Me.LblZahlERueck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlERueck3
        '
        Me.LblZahlERueck3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlERueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlERueck3.ForeColor = System.Drawing.Color.Black
        Me.LblZahlERueck3.Location = New System.Drawing.Point(11, 370)
        Me.LblZahlERueck3.Name = "LblZahlERueck3"
        Me.LblZahlERueck3.Size = New System.Drawing.Size(96, 18)
        Me.LblZahlERueck3.TabIndex = 95
        Me.LblZahlERueck3.Text = "Rücklage 3 "
        Me.LblZahlERueck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlERueck4
        '
        Me.LblZahlERueck4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlERueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlERueck4.ForeColor = System.Drawing.Color.Black
        Me.LblZahlERueck4.Location = New System.Drawing.Point(7, 391)
        Me.LblZahlERueck4.Name = "LblZahlERueck4"
        Me.LblZahlERueck4.Size = New System.Drawing.Size(98, 20)
        Me.LblZahlERueck4.TabIndex = 96
        Me.LblZahlERueck4.Text = "Rücklage 4 "
        Me.LblZahlERueck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlERueck1Hilfe
        '
        Me.LblZahlERueck1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlERueck1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlERueck1Hilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlERueck1Hilfe.Location = New System.Drawing.Point(200, 324)
        Me.LblZahlERueck1Hilfe.Name = "LblZahlERueck1Hilfe"
        Me.LblZahlERueck1Hilfe.Size = New System.Drawing.Size(19, 24)
        Me.LblZahlERueck1Hilfe.TabIndex = 97
        Me.LblZahlERueck1Hilfe.Text = "?"
        Me.LblZahlERueck1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlKESt
        '
        Me.LblZahlKESt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlKESt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlKESt.ForeColor = System.Drawing.Color.Black
        Me.LblZahlKESt.Location = New System.Drawing.Point(279, 542)
        Me.LblZahlKESt.Name = "LblZahlKESt"
        Me.LblZahlKESt.Size = New System.Drawing.Size(145, 25)
        Me.LblZahlKESt.TabIndex = 98
        Me.LblZahlKESt.Text = "Kapitalertragsteuer EUR "
        Me.LblZahlKESt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlSoli
        '
        Me.LblZahlSoli.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblZahlSoli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSoli.ForeColor = System.Drawing.Color.Black
        Me.LblZahlSoli.Location = New System.Drawing.Point(276, 567)
        Me.LblZahlSoli.Name = "LblZahlSoli"
        Me.LblZahlSoli.Size = New System.Drawing.Size(148, 23)
        Me.LblZahlSoli.TabIndex = 99
        Me.LblZahlSoli.Text = "Solidaritätszuschlag EUR  "
        Me.LblZahlSoli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlKEStHilfe
        '
        Me.LblZahlKEStHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlKEStHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlKEStHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlKEStHilfe.Location = New System.Drawing.Point(509, 544)
        Me.LblZahlKEStHilfe.Name = "LblZahlKEStHilfe"
        Me.LblZahlKEStHilfe.Size = New System.Drawing.Size(15, 17)
        Me.LblZahlKEStHilfe.TabIndex = 100
        Me.LblZahlKEStHilfe.Text = "?"
        Me.LblZahlKEStHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlSoliHilfe
        '
        Me.LblZahlSoliHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlSoliHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlSoliHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlSoliHilfe.Location = New System.Drawing.Point(512, 565)
        Me.LblZahlSoliHilfe.Name = "LblZahlSoliHilfe"
        Me.LblZahlSoliHilfe.Size = New System.Drawing.Size(15, 17)
        Me.LblZahlSoliHilfe.TabIndex = 101
        Me.LblZahlSoliHilfe.Text = "?"
        Me.LblZahlSoliHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtZahlKESt
        '
        Me.TxtZahlKESt.BackColor = System.Drawing.Color.White
        Me.TxtZahlKESt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlKESt.Location = New System.Drawing.Point(430, 542)
        Me.TxtZahlKESt.Name = "TxtZahlKESt"
        Me.TxtZahlKESt.Size = New System.Drawing.Size(75, 25)
        Me.TxtZahlKESt.TabIndex = 28
        Me.TxtZahlKESt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtZahlSoli
        '
        Me.TxtZahlSoli.BackColor = System.Drawing.Color.White
        Me.TxtZahlSoli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtZahlSoli.Location = New System.Drawing.Point(430, 565)
        Me.TxtZahlSoli.Name = "TxtZahlSoli"
        Me.TxtZahlSoli.Size = New System.Drawing.Size(76, 25)
        Me.TxtZahlSoli.TabIndex = 29
        Me.TxtZahlSoli.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(8, 77)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(108, 28)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewBanken
        '
        Me.ListViewBanken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewBanken.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewBanken.FullRowSelect = True
        Me.ListViewBanken.GridLines = True
        Me.ListViewBanken.HideSelection = False
        Me.ListViewBanken.Location = New System.Drawing.Point(186, 77)
        Me.ListViewBanken.MultiSelect = False
        Me.ListViewBanken.Name = "ListViewBanken"
        Me.ListViewBanken.Size = New System.Drawing.Size(108, 27)
        Me.ListViewBanken.TabIndex = 1
        Me.ListViewBanken.UseCompatibleStateImageBehavior = False
        Me.ListViewBanken.View = System.Windows.Forms.View.Details
        '
        'ListViewZahlAlt
        '
        Me.ListViewZahlAlt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewZahlAlt.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewZahlAlt.FullRowSelect = True
        Me.ListViewZahlAlt.GridLines = True
        Me.ListViewZahlAlt.HideSelection = False
        Me.ListViewZahlAlt.Location = New System.Drawing.Point(350, 81)
        Me.ListViewZahlAlt.MultiSelect = False
        Me.ListViewZahlAlt.Name = "ListViewZahlAlt"
        Me.ListViewZahlAlt.Size = New System.Drawing.Size(108, 27)
        Me.ListViewZahlAlt.TabIndex = 223
        Me.ListViewZahlAlt.UseCompatibleStateImageBehavior = False
        Me.ListViewZahlAlt.View = System.Windows.Forms.View.Details
        '
        'LblListViewZahlAltHilfe
        '
        Me.LblListViewZahlAltHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewZahlAltHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewZahlAltHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewZahlAltHilfe.Location = New System.Drawing.Point(459, 81)
        Me.LblListViewZahlAltHilfe.Name = "LblListViewZahlAltHilfe"
        Me.LblListViewZahlAltHilfe.Size = New System.Drawing.Size(46, 24)
        Me.LblListViewZahlAltHilfe.TabIndex = 225
        Me.LblListViewZahlAltHilfe.Text = "?"
        Me.LblListViewZahlAltHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BackColor = System.Drawing.Color.White
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.ForeColor = System.Drawing.Color.Black
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(416, 266)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(361, 47)
        Me.ListViewEhtNr.TabIndex = 17
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewBuTexte
        '
        Me.ListViewBuTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewBuTexte.FullRowSelect = True
        Me.ListViewBuTexte.GridLines = True
        Me.ListViewBuTexte.HideSelection = False
        Me.ListViewBuTexte.Location = New System.Drawing.Point(500, 144)
        Me.ListViewBuTexte.MultiSelect = False
        Me.ListViewBuTexte.Name = "ListViewBuTexte"
        Me.ListViewBuTexte.Size = New System.Drawing.Size(108, 19)
        Me.ListViewBuTexte.TabIndex = 88
        Me.ListViewBuTexte.UseCompatibleStateImageBehavior = False
        Me.ListViewBuTexte.View = System.Windows.Forms.View.Details
        '
        'LblZahlMGSMieteHilfe
        '
        Me.LblZahlMGSMieteHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlMGSMieteHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMGSMieteHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlMGSMieteHilfe.Location = New System.Drawing.Point(224, 491)
        Me.LblZahlMGSMieteHilfe.Name = "LblZahlMGSMieteHilfe"
        Me.LblZahlMGSMieteHilfe.Size = New System.Drawing.Size(46, 16)
        Me.LblZahlMGSMieteHilfe.TabIndex = 226
        Me.LblZahlMGSMieteHilfe.Text = "?"
        Me.LblZahlMGSMieteHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlMNKHilfe
        '
        Me.LblZahlMNKHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlMNKHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMNKHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlMNKHilfe.Location = New System.Drawing.Point(224, 516)
        Me.LblZahlMNKHilfe.Name = "LblZahlMNKHilfe"
        Me.LblZahlMNKHilfe.Size = New System.Drawing.Size(16, 22)
        Me.LblZahlMNKHilfe.TabIndex = 227
        Me.LblZahlMNKHilfe.Text = "?"
        Me.LblZahlMNKHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlMMwStBetrHilfe
        '
        Me.LblZahlMMwStBetrHilfe.BackColor = System.Drawing.Color.White
        Me.LblZahlMMwStBetrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMMwStBetrHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlMMwStBetrHilfe.Location = New System.Drawing.Point(220, 563)
        Me.LblZahlMMwStBetrHilfe.Name = "LblZahlMMwStBetrHilfe"
        Me.LblZahlMMwStBetrHilfe.Size = New System.Drawing.Size(16, 18)
        Me.LblZahlMMwStBetrHilfe.TabIndex = 228
        Me.LblZahlMMwStBetrHilfe.Text = "?"
        Me.LblZahlMMwStBetrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZahlAufteilungBetr
        '
        Me.LblZahlAufteilungBetr.BackColor = System.Drawing.Color.White
        Me.LblZahlAufteilungBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlAufteilungBetr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZahlAufteilungBetr.ForeColor = System.Drawing.Color.Black
        Me.LblZahlAufteilungBetr.Location = New System.Drawing.Point(4, 271)
        Me.LblZahlAufteilungBetr.Name = "LblZahlAufteilungBetr"
        Me.LblZahlAufteilungBetr.Size = New System.Drawing.Size(193, 26)
        Me.LblZahlAufteilungBetr.TabIndex = 232
        Me.LblZahlAufteilungBetr.Text = "Zahlungsbetrag aufteilen:"
        Me.LblZahlAufteilungBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListViewVKtoNr
        '
        Me.ListViewVKtoNr.BackColor = System.Drawing.SystemColors.Window
        Me.ListViewVKtoNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.GridLines = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.ListViewVKtoNr.Location = New System.Drawing.Point(140, 169)
        Me.ListViewVKtoNr.MultiSelect = False
        Me.ListViewVKtoNr.Name = "ListViewVKtoNr"
        Me.ListViewVKtoNr.Size = New System.Drawing.Size(475, 23)
        Me.ListViewVKtoNr.TabIndex = 10
        Me.ListViewVKtoNr.UseCompatibleStateImageBehavior = False
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        '
        'ButtonListViewVKtoNr
        '
        Me.ButtonListViewVKtoNr.BackColor = System.Drawing.Color.White
        Me.ButtonListViewVKtoNr.Location = New System.Drawing.Point(-4, 168)
        Me.ButtonListViewVKtoNr.Name = "ButtonListViewVKtoNr"
        Me.ButtonListViewVKtoNr.Size = New System.Drawing.Size(134, 23)
        Me.ButtonListViewVKtoNr.TabIndex = 234
        Me.ButtonListViewVKtoNr.Text = "HAUS6 Konto wählen "
        Me.ButtonListViewVKtoNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonListViewVKtoNr.UseVisualStyleBackColor = False
        '
        'ButtonListViewEhtNr
        '
        Me.ButtonListViewEhtNr.AutoSize = True
        Me.ButtonListViewEhtNr.BackColor = System.Drawing.Color.White
        Me.ButtonListViewEhtNr.Location = New System.Drawing.Point(278, 268)
        Me.ButtonListViewEhtNr.Name = "ButtonListViewEhtNr"
        Me.ButtonListViewEhtNr.Size = New System.Drawing.Size(135, 27)
        Me.ButtonListViewEhtNr.TabIndex = 233
        Me.ButtonListViewEhtNr.Text = "Wohnung wählen:"
        Me.ButtonListViewEhtNr.UseVisualStyleBackColor = False
        '
        'LblZahlMSummeText
        '
        Me.LblZahlMSummeText.BackColor = System.Drawing.Color.White
        Me.LblZahlMSummeText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMSummeText.Location = New System.Drawing.Point(14, 541)
        Me.LblZahlMSummeText.Name = "LblZahlMSummeText"
        Me.LblZahlMSummeText.Size = New System.Drawing.Size(100, 17)
        Me.LblZahlMSummeText.TabIndex = 235
        Me.LblZahlMSummeText.Text = "Summe EUR "
        Me.LblZahlMSummeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlMSummeBetr
        '
        Me.LblZahlMSummeBetr.BackColor = System.Drawing.Color.White
        Me.LblZahlMSummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlMSummeBetr.Location = New System.Drawing.Point(128, 541)
        Me.LblZahlMSummeBetr.Name = "LblZahlMSummeBetr"
        Me.LblZahlMSummeBetr.Size = New System.Drawing.Size(100, 23)
        Me.LblZahlMSummeBetr.TabIndex = 236
        Me.LblZahlMSummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlESummeText
        '
        Me.LblZahlESummeText.BackColor = System.Drawing.Color.White
        Me.LblZahlESummeText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlESummeText.Location = New System.Drawing.Point(5, 417)
        Me.LblZahlESummeText.Name = "LblZahlESummeText"
        Me.LblZahlESummeText.Size = New System.Drawing.Size(108, 23)
        Me.LblZahlESummeText.TabIndex = 237
        Me.LblZahlESummeText.Text = "Hausgeld EUR "
        Me.LblZahlESummeText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblZahlESummeBetr
        '
        Me.LblZahlESummeBetr.BackColor = System.Drawing.Color.White
        Me.LblZahlESummeBetr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZahlESummeBetr.Location = New System.Drawing.Point(118, 417)
        Me.LblZahlESummeBetr.Name = "LblZahlESummeBetr"
        Me.LblZahlESummeBetr.Size = New System.Drawing.Size(96, 23)
        Me.LblZahlESummeBetr.TabIndex = 238
        Me.LblZahlESummeBetr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonZahlAbbruch
        '
        Me.ButtonZahlAbbruch.BackColor = System.Drawing.Color.White
        Me.ButtonZahlAbbruch.Location = New System.Drawing.Point(604, 479)
        Me.ButtonZahlAbbruch.Name = "ButtonZahlAbbruch"
        Me.ButtonZahlAbbruch.Size = New System.Drawing.Size(75, 23)
        Me.ButtonZahlAbbruch.TabIndex = 239
        Me.ButtonZahlAbbruch.Text = "Abbruch"
        Me.ButtonZahlAbbruch.UseVisualStyleBackColor = False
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
        'H5PZahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(973, 598)
        Me.Controls.Add(Me.ButtonZahlAbbruch)
        Me.Controls.Add(Me.LblZahlESummeBetr)
        Me.Controls.Add(Me.LblZahlESummeText)
        Me.Controls.Add(Me.LblZahlMSummeBetr)
        Me.Controls.Add(Me.LblZahlMSummeText)
        Me.Controls.Add(Me.ButtonListViewEhtNr)
        Me.Controls.Add(Me.ButtonListViewVKtoNr)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.LblZahlAufteilungBetr)
        Me.Controls.Add(Me.LblZahlMMwStBetrHilfe)
        Me.Controls.Add(Me.LblZahlMNKHilfe)
        Me.Controls.Add(Me.LblZahlMGSMieteHilfe)
        Me.Controls.Add(Me.ListViewBuTexte)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.LblListViewZahlAltHilfe)
        Me.Controls.Add(Me.ListViewZahlAlt)
        Me.Controls.Add(Me.ListViewBanken)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.TxtZahlSoli)
        Me.Controls.Add(Me.TxtZahlKESt)
        Me.Controls.Add(Me.LblZahlSoliHilfe)
        Me.Controls.Add(Me.LblZahlKEStHilfe)
        Me.Controls.Add(Me.LblZahlSoli)
        Me.Controls.Add(Me.LblZahlKESt)
        Me.Controls.Add(Me.LblZahlERueck1Hilfe)
        Me.Controls.Add(Me.LblZahlERueck4)
        Me.Controls.Add(Me.LblZahlERueck3)
        Me.Controls.Add(Me.LblZahlERueck2)
        Me.Controls.Add(Me.TxtZahlERueck4)
        Me.Controls.Add(Me.TxtZahlERueck3)
        Me.Controls.Add(Me.TxtZahlERueck2)
        Me.Controls.Add(Me.TxtZahlERueck1)
        Me.Controls.Add(Me.LblZahlERueck1)
        Me.Controls.Add(Me.LblZahlSpEnde)
        Me.Controls.Add(Me.LblZahlUeb1Hilfe)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LblZahlSpHilfe)
        Me.Controls.Add(Me.LblZahlArbeit24Hilfe)
        Me.Controls.Add(Me.LblZahlMKMieteHilfe)
        Me.Controls.Add(Me.LblZahlENKHilfe)
        Me.Controls.Add(Me.LblZahlVStBetrHilfe)
        Me.Controls.Add(Me.LblZahlVStProzHilfe)
        Me.Controls.Add(Me.LblZahlBetrHilfe)
        Me.Controls.Add(Me.DTPZahlAbMo)
        Me.Controls.Add(Me.DTPZahlDatum)
        Me.Controls.Add(Me.TxtZahlArbeit4)
        Me.Controls.Add(Me.TxtZahlArbeit3)
        Me.Controls.Add(Me.TxtZahlArbeit2)
        Me.Controls.Add(Me.ButtonZahlSp)
        Me.Controls.Add(Me.TxtZahlText3)
        Me.Controls.Add(Me.TxtZahlMGSMiete)
        Me.Controls.Add(Me.TxtZahlMMwStBetr)
        Me.Controls.Add(Me.TxtZahlMNK)
        Me.Controls.Add(Me.TxtZahlMKMiete)
        Me.Controls.Add(Me.TxtZahlENK)
        Me.Controls.Add(Me.TxtZahlVStBetr)
        Me.Controls.Add(Me.TxtZahlVStProz)
        Me.Controls.Add(Me.TxtZahlBetr)
        Me.Controls.Add(Me.TxtZahlText2)
        Me.Controls.Add(Me.TxtZahlText1)
        Me.Controls.Add(Me.LblZahlArbeit4)
        Me.Controls.Add(Me.LblZahlArbeit3)
        Me.Controls.Add(Me.LblZahlArbeit2)
        Me.Controls.Add(Me.LblZahlArbeit24)
        Me.Controls.Add(Me.LblZahlHinweis)
        Me.Controls.Add(Me.LblZahlUeb1)
        Me.Controls.Add(Me.LblZahlMGSMiete)
        Me.Controls.Add(Me.LblZahlMMwStBetr)
        Me.Controls.Add(Me.LblZahlAbMoHilfe)
        Me.Controls.Add(Me.LblZahlDatumHilfe)
        Me.Controls.Add(Me.LblZahlMNK)
        Me.Controls.Add(Me.LblZahlMKMiete)
        Me.Controls.Add(Me.LblZahlENK)
        Me.Controls.Add(Me.LblZahlVStBetr)
        Me.Controls.Add(Me.LblZahlVStProz)
        Me.Controls.Add(Me.LblZahlBetr)
        Me.Controls.Add(Me.LblZahlTexte)
        Me.Controls.Add(Me.LblZahlAbMo)
        Me.Controls.Add(Me.LblZahlDatum)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(157, 151)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "H5PZahl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PZahl  Zahlungen buchen"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
