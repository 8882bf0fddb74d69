Partial Class Haus6Start
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.falschMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.LblFarbeGainsboro = New System.Windows.Forms.Label
        Me.LblAnwNr = New System.Windows.Forms.Label
        Me.LblObjNr = New System.Windows.Forms.Label
        Me.LblBsFontFelder = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBestellung = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHilf1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHandbuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHandbuchDownload = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuHandbuchNews = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.LblAnwNrHilfe = New System.Windows.Forms.Label
        Me.LblObjNrHilfe = New System.Windows.Forms.Label
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ButtonWebBrowser1Ende = New System.Windows.Forms.Button
        Me.LblBsFontMenus = New System.Windows.Forms.Label
        Me.LblTestUeb1 = New System.Windows.Forms.Label
        Me.LblTestUeb2 = New System.Windows.Forms.Label
        Me.LstTestAnzeige = New System.Windows.Forms.ListBox
        Me.LblTestBestellung = New System.Windows.Forms.Label
        Me.falschMnuA = New System.Windows.Forms.ToolStripMenuItem
        Me.LblDruSchriftFontStandard = New System.Windows.Forms.Label
        Me.LblDruSchriftFontBold = New System.Windows.Forms.Label
        Me.ListViewAnwNr = New System.Windows.Forms.ListView
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.ButtonTestEndeOben = New System.Windows.Forms.Button
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTestDatenCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchBuLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.LblFarbeGelbH6Logo = New System.Windows.Forms.Label
        Me.LblUeberschrift = New System.Windows.Forms.Label
        Me.LblFarbeGruenH6Logo = New System.Windows.Forms.Label
        Me.LblColorEnter = New System.Windows.Forms.Label
        Me.LblColorLeave = New System.Windows.Forms.Label
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'falschMnu
        '
        Me.falschMnu.Name = "falschMnu"
        Me.falschMnu.Size = New System.Drawing.Size(3, 19)
        Me.falschMnu.Text = "tt"
        '
        'LblFarbeGainsboro
        '
        Me.LblFarbeGainsboro.BackColor = System.Drawing.Color.Gainsboro
        Me.LblFarbeGainsboro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFarbeGainsboro.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFarbeGainsboro.ForeColor = System.Drawing.Color.Black
        Me.LblFarbeGainsboro.Location = New System.Drawing.Point(19, 538)
        Me.LblFarbeGainsboro.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblFarbeGainsboro.Name = "LblFarbeGainsboro"
        Me.LblFarbeGainsboro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFarbeGainsboro.Size = New System.Drawing.Size(163, 22)
        Me.LblFarbeGainsboro.TabIndex = 8
        Me.LblFarbeGainsboro.Text = "LblFarbeGainsboro"
        Me.LblFarbeGainsboro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAnwNr
        '
        Me.LblAnwNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnwNr.ForeColor = System.Drawing.Color.Black
        Me.LblAnwNr.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAnwNr.Location = New System.Drawing.Point(6, 103)
        Me.LblAnwNr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblAnwNr.Name = "LblAnwNr"
        Me.LblAnwNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAnwNr.Size = New System.Drawing.Size(556, 23)
        Me.LblAnwNr.TabIndex = 3
        Me.LblAnwNr.Text = "LblAnwNr"
        Me.LblAnwNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObjNr
        '
        Me.LblObjNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjNr.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjNr.ForeColor = System.Drawing.Color.Black
        Me.LblObjNr.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblObjNr.Location = New System.Drawing.Point(-31, 200)
        Me.LblObjNr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblObjNr.Name = "LblObjNr"
        Me.LblObjNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObjNr.Size = New System.Drawing.Size(593, 21)
        Me.LblObjNr.TabIndex = 2
        Me.LblObjNr.Text = "LblObjNr"
        Me.LblObjNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblBsFontFelder
        '
        Me.LblBsFontFelder.BackColor = System.Drawing.Color.White
        Me.LblBsFontFelder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBsFontFelder.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBsFontFelder.Location = New System.Drawing.Point(378, 356)
        Me.LblBsFontFelder.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblBsFontFelder.Name = "LblBsFontFelder"
        Me.LblBsFontFelder.Size = New System.Drawing.Size(138, 21)
        Me.LblBsFontFelder.TabIndex = 10
        Me.LblBsFontFelder.Text = "LblBsFontFelder"
        Me.LblBsFontFelder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuVersion, Me.MnuBestellung, Me.MnuHilf1, Me.MnuHandbuch, Me.MnuAnzEhtSuAbr, Me.MnuAnzStObj, Me.MnuEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(2, 41)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(985, 27)
        Me.MenuStrip2.TabIndex = 15
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'MnuVersion
        '
        Me.MnuVersion.Name = "MnuVersion"
        Me.MnuVersion.Size = New System.Drawing.Size(64, 23)
        Me.MnuVersion.Text = "Version"
        '
        'MnuBestellung
        '
        Me.MnuBestellung.Name = "MnuBestellung"
        Me.MnuBestellung.Size = New System.Drawing.Size(81, 23)
        Me.MnuBestellung.Text = "Bestellung"
        '
        'MnuHilf1
        '
        Me.MnuHilf1.Name = "MnuHilf1"
        Me.MnuHilf1.Size = New System.Drawing.Size(45, 23)
        Me.MnuHilf1.Text = "Hilf1"
        '
        'MnuHandbuch
        '
        Me.MnuHandbuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHandbuchDownload, Me.ToolStripSeparator45, Me.MnuHandbuchNews})
        Me.MnuHandbuch.Name = "MnuHandbuch"
        Me.MnuHandbuch.Size = New System.Drawing.Size(148, 23)
        Me.MnuHandbuch.Text = "Handbuch Download"
        '
        'MnuHandbuchDownload
        '
        Me.MnuHandbuchDownload.Name = "MnuHandbuchDownload"
        Me.MnuHandbuchDownload.Size = New System.Drawing.Size(256, 26)
        Me.MnuHandbuchDownload.Text = "Handbuch HAUS6 Download"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(253, 6)
        '
        'MnuHandbuchNews
        '
        Me.MnuHandbuchNews.Name = "MnuHandbuchNews"
        Me.MnuHandbuchNews.Size = New System.Drawing.Size(256, 26)
        Me.MnuHandbuchNews.Text = "News für HAUS6"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(177, 23)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(297, 23)
        Me.MnuAnzStObj.Text = "Stammdaten für das markierte Haus anzeigen"
        '
        'MnuEnde
        '
        Me.MnuEnde.Name = "MnuEnde"
        Me.MnuEnde.Size = New System.Drawing.Size(51, 23)
        Me.MnuEnde.Text = "Ende"
        '
        'LblAnwNrHilfe
        '
        Me.LblAnwNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblAnwNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnwNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnwNrHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblAnwNrHilfe.Location = New System.Drawing.Point(566, 105)
        Me.LblAnwNrHilfe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblAnwNrHilfe.Name = "LblAnwNrHilfe"
        Me.LblAnwNrHilfe.Size = New System.Drawing.Size(23, 21)
        Me.LblAnwNrHilfe.TabIndex = 20
        Me.LblAnwNrHilfe.Text = "?"
        Me.LblAnwNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObjNrHilfe
        '
        Me.LblObjNrHilfe.BackColor = System.Drawing.Color.White
        Me.LblObjNrHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObjNrHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObjNrHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblObjNrHilfe.Location = New System.Drawing.Point(569, 200)
        Me.LblObjNrHilfe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblObjNrHilfe.Name = "LblObjNrHilfe"
        Me.LblObjNrHilfe.Size = New System.Drawing.Size(24, 21)
        Me.LblObjNrHilfe.TabIndex = 21
        Me.LblObjNrHilfe.Text = "?"
        Me.LblObjNrHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(791, 293)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(15, 17)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(42, 28)
        Me.WebBrowser1.TabIndex = 22
        '
        'ButtonWebBrowser1Ende
        '
        Me.ButtonWebBrowser1Ende.BackColor = System.Drawing.Color.White
        Me.ButtonWebBrowser1Ende.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWebBrowser1Ende.Location = New System.Drawing.Point(666, 288)
        Me.ButtonWebBrowser1Ende.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonWebBrowser1Ende.Name = "ButtonWebBrowser1Ende"
        Me.ButtonWebBrowser1Ende.Size = New System.Drawing.Size(137, 33)
        Me.ButtonWebBrowser1Ende.TabIndex = 23
        Me.ButtonWebBrowser1Ende.Text = "schließen"
        Me.ButtonWebBrowser1Ende.UseVisualStyleBackColor = False
        '
        'LblBsFontMenus
        '
        Me.LblBsFontMenus.BackColor = System.Drawing.Color.White
        Me.LblBsFontMenus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBsFontMenus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBsFontMenus.Location = New System.Drawing.Point(379, 383)
        Me.LblBsFontMenus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblBsFontMenus.Name = "LblBsFontMenus"
        Me.LblBsFontMenus.Size = New System.Drawing.Size(137, 27)
        Me.LblBsFontMenus.TabIndex = 25
        Me.LblBsFontMenus.Text = "LblBsFontMenus"
        Me.LblBsFontMenus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTestUeb1
        '
        Me.LblTestUeb1.BackColor = System.Drawing.Color.White
        Me.LblTestUeb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestUeb1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestUeb1.Location = New System.Drawing.Point(12, 288)
        Me.LblTestUeb1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTestUeb1.Name = "LblTestUeb1"
        Me.LblTestUeb1.Size = New System.Drawing.Size(158, 26)
        Me.LblTestUeb1.TabIndex = 26
        Me.LblTestUeb1.Text = "LblTestUeb1"
        Me.LblTestUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTestUeb2
        '
        Me.LblTestUeb2.BackColor = System.Drawing.Color.White
        Me.LblTestUeb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestUeb2.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTestUeb2.Location = New System.Drawing.Point(10, 317)
        Me.LblTestUeb2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTestUeb2.Name = "LblTestUeb2"
        Me.LblTestUeb2.Size = New System.Drawing.Size(159, 30)
        Me.LblTestUeb2.TabIndex = 28
        Me.LblTestUeb2.Text = "LblTestUeb2"
        Me.LblTestUeb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstTestAnzeige
        '
        Me.LstTestAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstTestAnzeige.FormattingEnabled = True
        Me.LstTestAnzeige.ItemHeight = 19
        Me.LstTestAnzeige.Location = New System.Drawing.Point(12, 350)
        Me.LstTestAnzeige.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LstTestAnzeige.Name = "LstTestAnzeige"
        Me.LstTestAnzeige.Size = New System.Drawing.Size(165, 21)
        Me.LstTestAnzeige.TabIndex = 29
        '
        'LblTestBestellung
        '
        Me.LblTestBestellung.BackColor = System.Drawing.Color.White
        Me.LblTestBestellung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTestBestellung.Location = New System.Drawing.Point(6, 383)
        Me.LblTestBestellung.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblTestBestellung.Name = "LblTestBestellung"
        Me.LblTestBestellung.Size = New System.Drawing.Size(182, 32)
        Me.LblTestBestellung.TabIndex = 30
        Me.LblTestBestellung.Text = "LblTestBestellung"
        Me.LblTestBestellung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'falschMnuA
        '
        Me.falschMnuA.Name = "falschMnuA"
        Me.falschMnuA.Size = New System.Drawing.Size(332, 19)
        '
        'LblDruSchriftFontStandard
        '
        Me.LblDruSchriftFontStandard.BackColor = System.Drawing.Color.White
        Me.LblDruSchriftFontStandard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDruSchriftFontStandard.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDruSchriftFontStandard.Location = New System.Drawing.Point(378, 288)
        Me.LblDruSchriftFontStandard.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblDruSchriftFontStandard.Name = "LblDruSchriftFontStandard"
        Me.LblDruSchriftFontStandard.Size = New System.Drawing.Size(211, 26)
        Me.LblDruSchriftFontStandard.TabIndex = 40
        Me.LblDruSchriftFontStandard.Text = "LblDruSchriftFontStandard"
        Me.LblDruSchriftFontStandard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDruSchriftFontBold
        '
        Me.LblDruSchriftFontBold.BackColor = System.Drawing.Color.White
        Me.LblDruSchriftFontBold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDruSchriftFontBold.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDruSchriftFontBold.Location = New System.Drawing.Point(378, 317)
        Me.LblDruSchriftFontBold.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblDruSchriftFontBold.Name = "LblDruSchriftFontBold"
        Me.LblDruSchriftFontBold.Size = New System.Drawing.Size(184, 30)
        Me.LblDruSchriftFontBold.TabIndex = 41
        Me.LblDruSchriftFontBold.Text = "LblDruSchriftFontBold"
        Me.LblDruSchriftFontBold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListViewAnwNr
        '
        Me.ListViewAnwNr.BackColor = System.Drawing.Color.White
        Me.ListViewAnwNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnwNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListViewAnwNr.FullRowSelect = True
        Me.ListViewAnwNr.GridLines = True
        Me.ListViewAnwNr.HideSelection = False
        Me.ListViewAnwNr.Location = New System.Drawing.Point(9, 129)
        Me.ListViewAnwNr.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ListViewAnwNr.MultiSelect = False
        Me.ListViewAnwNr.Name = "ListViewAnwNr"
        Me.ListViewAnwNr.Size = New System.Drawing.Size(556, 68)
        Me.ListViewAnwNr.TabIndex = 1
        Me.ListViewAnwNr.UseCompatibleStateImageBehavior = False
        Me.ListViewAnwNr.View = System.Windows.Forms.View.Details
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BackColor = System.Drawing.Color.White
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListViewObjNr.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(15, 223)
        Me.ListViewObjNr.Margin = New System.Windows.Forms.Padding(2)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(547, 54)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ButtonTestEndeOben
        '
        Me.ButtonTestEndeOben.BackColor = System.Drawing.Color.White
        Me.ButtonTestEndeOben.Location = New System.Drawing.Point(174, 288)
        Me.ButtonTestEndeOben.Name = "ButtonTestEndeOben"
        Me.ButtonTestEndeOben.Size = New System.Drawing.Size(107, 25)
        Me.ButtonTestEndeOben.TabIndex = 238
        Me.ButtonTestEndeOben.Text = "schließen"
        Me.ButtonTestEndeOben.UseVisualStyleBackColor = False
        '
        'MnuSt
        '
        Me.MnuSt.Checked = True
        Me.MnuSt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator2, Me.MnuStVKto, Me.ToolStripSeparator3, Me.MnuStEht, Me.ToolStripSeparator4, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator6, Me.MnuStTermigO, Me.ToolStripSeparator7, Me.MnuStWordgO, Me.ToolStripSeparator11, Me.MnuStTestDatenCopy})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(400, 28)
        Me.MnuSt.Text = "Stammdaten Häuser/Konten/Wohnungen/Hausverwaltung"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(433, 26)
        Me.MnuStObj.Text = "Häuser bearbeiten"
        Me.MnuStObj.ToolTipText = "Hier bearbeiten Sie die einzelnen Häuser."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(433, 26)
        Me.MnuStVKto.Text = "HAUS6-Konten bearbeiten"
        Me.MnuStVKto.ToolTipText = "Hier bearbeiten Sie die HAUS6-Konten zur Verarbeitung der Zahlungsbuchungen."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(433, 26)
        Me.MnuStEht.Text = "Wohnungen und Gewerbeeinheiten bearbeiten"
        Me.MnuStEht.ToolTipText = "Hier bearbeiten Sie die Stammdaten für Wohnungen und Gewerbemieter."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(433, 26)
        Me.MnuStAnw.Text = "Stammdaten der Hausverwaltung bearbeiten"
        Me.MnuStAnw.ToolTipText = "Hier erfassen Sie Ihre eigene Anschrift."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(433, 26)
        Me.MnuStAnz.Text = "Anzeige der Stammdaten für Häuser und Wohnungen"
        Me.MnuStAnz.ToolTipText = "Hier werden die Stammdaten angezeigt."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(433, 26)
        Me.MnuStTermigO.Text = "Termine anzeigen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(433, 26)
        Me.MnuStWordgO.Text = "Wohnungsdaten an WORD für das gewählte Haus"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(430, 6)
        '
        'MnuStTestDatenCopy
        '
        Me.MnuStTestDatenCopy.Name = "MnuStTestDatenCopy"
        Me.MnuStTestDatenCopy.Size = New System.Drawing.Size(433, 26)
        Me.MnuStTestDatenCopy.Text = "Daten der Testversion in die echte Version kopieren"
        '
        'MnuBuch
        '
        Me.MnuBuch.AutoToolTip = True
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator15, Me.MnuBuchSollO, Me.ToolStripSeparator16, Me.MnuBuchSollm, Me.ToolStripSeparator17, Me.MnuBuchSollKaut, Me.ToolStripSeparator43, Me.MnuBuchZahl, Me.ToolStripSeparator18, Me.MnuBuchBuLoe, Me.ToolStripSeparator13, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(97, 28)
        Me.MnuBuch.Text = "Buchungen "
        Me.MnuBuch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuBuch.ToolTipText = " "
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchSolla.Text = "automatische Sollstellung, nur für das gewählte Haus"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(421, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchSollO.Text = "automatische Sollstellung, für alle Häuser"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(421, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchSollm.Text = "manuelle Sollstellung, nur für Sonderfälle"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(421, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchSollKaut.Text = "manuelle Sollstellung für Kautionen"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(421, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchZahl.Text = "Zahlungen buchen"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(421, 6)
        '
        'MnuBuchBuLoe
        '
        Me.MnuBuchBuLoe.Name = "MnuBuchBuLoe"
        Me.MnuBuchBuLoe.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchBuLoe.Text = "einzelne Buchungen löschen"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(421, 6)
        '
        'MnuBuchAltDatLoe
        '
        Me.MnuBuchAltDatLoe.Name = "MnuBuchAltDatLoe"
        Me.MnuBuchAltDatLoe.Size = New System.Drawing.Size(424, 26)
        Me.MnuBuchAltDatLoe.Text = "Datenbestände bereinigen"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator22, Me.MnuAusEinzM, Me.ToolStripSeparator23, Me.MnuAusEinzE, Me.ToolStripSeparator44, Me.MnuAusAusl, Me.ToolStripSeparator24, Me.MnuAusKaut, Me.ToolStripSeparator25, Me.MnuAusObjAu, Me.ToolStripSeparator26, Me.MnuAusEinUeb, Me.ToolStripSeparator27, Me.MnuAusVorSt, Me.ToolStripSeparator28, Me.MnuAusMwSt, Me.ToolStripSeparator29, Me.MnuAusKonto, Me.ToolStripSeparator32, Me.MnuAusSaldogO, Me.ToolStripSeparator30, Me.MnuAusSaldoaO, Me.ToolStripSeparator31, Me.MnuAusMahn, Me.ToolStripSeparator12, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(199, 28)
        Me.MnuAus.Text = "Auswertung der Buchungen"
        Me.MnuAus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuAus.ToolTipText = " "
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusJour.Text = "Bank-Journal für die gewählte Bank"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusEinzM.Text = "Einzahlungen der Mieter"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusEinzE.Text = "Einzahlungen der Woh.-Eigentümer"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusAusl.Text = "Auslagen"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusKaut.Text = "Kautionen"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusObjAu.Text = "Ausgaben für das Haus"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusEinUeb.Text = "Einnahmenüberschussrechnung"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusVorSt.Text = "Vorsteuer Einzelnachweis"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusMwSt
        '
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusMwSt.Text = "Mehrwertsteuer Einzelnachweis"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusKonto.Text = "Kontoauszüge für Woh.-Eigentümer und Mieter"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusSaldogO.Text = "Saldenliste, nur das gewählte Haus"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusSaldoaO.Text = "Saldenliste, alle Häuser"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusMahn.Text = "Mahnungen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(386, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(389, 26)
        Me.MnuAusVermo.Text = "Vermögensbericht der WEG"
        '
        'MnuAbr
        '
        Me.MnuAbr.AutoToolTip = True
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator33, Me.MnuAbrAbr, Me.ToolStripSeparator34, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(155, 28)
        Me.MnuAbr.Text = "Abrechnung erstellen"
        Me.MnuAbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuAbr.ToolTipText = " "
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(302, 26)
        Me.MnuAbrManA.Text = "manuelle Aufteilung der Ausgaben"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(299, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(302, 26)
        Me.MnuAbrAbr.Text = "Abrechnung erstellen"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(299, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(302, 26)
        Me.MnuAbrWPla.Text = "Wirtschaftsplan erstellen"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator37, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(82, 28)
        Me.MnuSich.Text = "Sicherung"
        Me.MnuSich.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MnuSich.ToolTipText = " "
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(251, 26)
        Me.MnuSichSich1.Text = "Sicherung der Häuser"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(248, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(251, 26)
        Me.MnuSichSich2.Text = "Rücksicherung der Häuser"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(66, 28)
        Me.MnuAnsicht.Text = "Ansicht"
        Me.MnuAnsicht.ToolTipText = "Hier können Sie die Bildscrmschrift und die Hintergrundfarbe ändern."
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(312, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(312, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(315, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(2, 9)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1012, 32)
        Me.MenuStrip1.TabIndex = 9
        '
        'LblFarbeGelbH6Logo
        '
        Me.LblFarbeGelbH6Logo.BackColor = System.Drawing.Color.Yellow
        Me.LblFarbeGelbH6Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFarbeGelbH6Logo.Location = New System.Drawing.Point(23, 477)
        Me.LblFarbeGelbH6Logo.Name = "LblFarbeGelbH6Logo"
        Me.LblFarbeGelbH6Logo.Size = New System.Drawing.Size(172, 27)
        Me.LblFarbeGelbH6Logo.TabIndex = 240
        Me.LblFarbeGelbH6Logo.Text = "LblFarbeGelbH6Logo"
        Me.LblFarbeGelbH6Logo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUeberschrift
        '
        Me.LblUeberschrift.Location = New System.Drawing.Point(19, 72)
        Me.LblUeberschrift.Name = "LblUeberschrift"
        Me.LblUeberschrift.Size = New System.Drawing.Size(546, 17)
        Me.LblUeberschrift.TabIndex = 241
        Me.LblUeberschrift.Text = "LblUeberschrift"
        Me.LblUeberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFarbeGruenH6Logo
        '
        Me.LblFarbeGruenH6Logo.BackColor = System.Drawing.Color.LimeGreen
        Me.LblFarbeGruenH6Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFarbeGruenH6Logo.Location = New System.Drawing.Point(19, 504)
        Me.LblFarbeGruenH6Logo.Name = "LblFarbeGruenH6Logo"
        Me.LblFarbeGruenH6Logo.Size = New System.Drawing.Size(185, 23)
        Me.LblFarbeGruenH6Logo.TabIndex = 243
        Me.LblFarbeGruenH6Logo.Text = "LblFarbeGruenH6Logo"
        Me.LblFarbeGruenH6Logo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblColorEnter
        '
        Me.LblColorEnter.AutoSize = True
        Me.LblColorEnter.BackColor = System.Drawing.Color.PaleTurquoise
        Me.LblColorEnter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblColorEnter.Location = New System.Drawing.Point(12, 421)
        Me.LblColorEnter.Name = "LblColorEnter"
        Me.LblColorEnter.Size = New System.Drawing.Size(110, 21)
        Me.LblColorEnter.TabIndex = 244
        Me.LblColorEnter.Text = "LblColorEnter"
        '
        'LblColorLeave
        '
        Me.LblColorLeave.AutoSize = True
        Me.LblColorLeave.BackColor = System.Drawing.Color.White
        Me.LblColorLeave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblColorLeave.Location = New System.Drawing.Point(15, 456)
        Me.LblColorLeave.Name = "LblColorLeave"
        Me.LblColorLeave.Size = New System.Drawing.Size(114, 21)
        Me.LblColorLeave.TabIndex = 245
        Me.LblColorLeave.Text = "LblColorLeave"
        '
        'Haus6Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1252, 592)
        Me.Controls.Add(Me.LblColorLeave)
        Me.Controls.Add(Me.LblColorEnter)
        Me.Controls.Add(Me.LblFarbeGruenH6Logo)
        Me.Controls.Add(Me.LblUeberschrift)
        Me.Controls.Add(Me.LblFarbeGelbH6Logo)
        Me.Controls.Add(Me.ButtonTestEndeOben)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ListViewAnwNr)
        Me.Controls.Add(Me.LblDruSchriftFontBold)
        Me.Controls.Add(Me.LblDruSchriftFontStandard)
        Me.Controls.Add(Me.LblTestBestellung)
        Me.Controls.Add(Me.LstTestAnzeige)
        Me.Controls.Add(Me.LblTestUeb2)
        Me.Controls.Add(Me.LblTestUeb1)
        Me.Controls.Add(Me.LblBsFontMenus)
        Me.Controls.Add(Me.ButtonWebBrowser1Ende)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.LblObjNrHilfe)
        Me.Controls.Add(Me.LblAnwNrHilfe)
        Me.Controls.Add(Me.LblBsFontFelder)
        Me.Controls.Add(Me.LblFarbeGainsboro)
        Me.Controls.Add(Me.LblAnwNr)
        Me.Controls.Add(Me.LblObjNr)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(166, 230)
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Name = "Haus6Start"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HAUS6 Start"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
