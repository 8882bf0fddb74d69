Partial Class H5PJour
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PJour))
        Me.LblJourUeb1 = New System.Windows.Forms.Label()
        Me.LblJourNachBisDatum = New System.Windows.Forms.Label()
        Me.LblJourAnzahl = New System.Windows.Forms.Label()
        Me.LblJourVorVonDatum = New System.Windows.Forms.Label()
        Me.LblJourBis = New System.Windows.Forms.Label()
        Me.LblJourDatumVon = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuJourLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourDruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuJourEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.DTPJourVon = New System.Windows.Forms.DateTimePicker()
        Me.DTPJourBis = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LblJourVonHilfe = New System.Windows.Forms.Label()
        Me.LblJourBisHilfe = New System.Windows.Forms.Label()
        Me.ButtonJourAnzNeu = New System.Windows.Forms.Button()
        Me.ListViewObjNr = New System.Windows.Forms.ListView()
        Me.ListViewBanken = New System.Windows.Forms.ListView()
        Me.ListViewAnzeige = New System.Windows.Forms.ListView()
        Me.ListViewUSt = New System.Windows.Forms.ListView()
        Me.LblListViewAnzeigeHilfe = New System.Windows.Forms.Label()
        Me.LblListViewUStHilfe = New System.Windows.Forms.Label()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblJourUeb1
        '
        Me.LblJourUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblJourUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJourUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblJourUeb1.Location = New System.Drawing.Point(14, 64)
        Me.LblJourUeb1.Name = "LblJourUeb1"
        Me.LblJourUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblJourUeb1.Size = New System.Drawing.Size(577, 22)
        Me.LblJourUeb1.TabIndex = 16
        Me.LblJourUeb1.Text = "LblJourUeb1"
        Me.LblJourUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblJourNachBisDatum
        '
        Me.LblJourNachBisDatum.BackColor = System.Drawing.Color.White
        Me.LblJourNachBisDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJourNachBisDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJourNachBisDatum.ForeColor = System.Drawing.Color.Black
        Me.LblJourNachBisDatum.Location = New System.Drawing.Point(403, 317)
        Me.LblJourNachBisDatum.Name = "LblJourNachBisDatum"
        Me.LblJourNachBisDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblJourNachBisDatum.Size = New System.Drawing.Size(259, 24)
        Me.LblJourNachBisDatum.TabIndex = 15
        Me.LblJourNachBisDatum.Text = "Zahlungen nach dem bis-Datum"
        '
        'LblJourAnzahl
        '
        Me.LblJourAnzahl.BackColor = System.Drawing.Color.White
        Me.LblJourAnzahl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJourAnzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJourAnzahl.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJourAnzahl.ForeColor = System.Drawing.Color.Black
        Me.LblJourAnzahl.Location = New System.Drawing.Point(14, 316)
        Me.LblJourAnzahl.Name = "LblJourAnzahl"
        Me.LblJourAnzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblJourAnzahl.Size = New System.Drawing.Size(135, 22)
        Me.LblJourAnzahl.TabIndex = 14
        Me.LblJourAnzahl.Text = "LblJourAnzahl"
        Me.LblJourAnzahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblJourVorVonDatum
        '
        Me.LblJourVorVonDatum.BackColor = System.Drawing.Color.White
        Me.LblJourVorVonDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJourVorVonDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJourVorVonDatum.ForeColor = System.Drawing.Color.Black
        Me.LblJourVorVonDatum.Location = New System.Drawing.Point(158, 317)
        Me.LblJourVorVonDatum.Name = "LblJourVorVonDatum"
        Me.LblJourVorVonDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblJourVorVonDatum.Size = New System.Drawing.Size(239, 24)
        Me.LblJourVorVonDatum.TabIndex = 13
        Me.LblJourVorVonDatum.Text = "Zahlungen vor dem von-Datum "
        '
        'LblJourBis
        '
        Me.LblJourBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblJourBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJourBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJourBis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblJourBis.Location = New System.Drawing.Point(521, 150)
        Me.LblJourBis.Name = "LblJourBis"
        Me.LblJourBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblJourBis.Size = New System.Drawing.Size(38, 22)
        Me.LblJourBis.TabIndex = 11
        Me.LblJourBis.Text = "bis"
        Me.LblJourBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblJourDatumVon
        '
        Me.LblJourDatumVon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblJourDatumVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJourDatumVon.ForeColor = System.Drawing.Color.Black
        Me.LblJourDatumVon.Location = New System.Drawing.Point(12, 146)
        Me.LblJourDatumVon.Name = "LblJourDatumVon"
        Me.LblJourDatumVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblJourDatumVon.Size = New System.Drawing.Size(335, 28)
        Me.LblJourDatumVon.TabIndex = 10
        Me.LblJourDatumVon.Text = "alle Zahlungen nach Buchungsdatum vom "
        Me.LblJourDatumVon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuJourLoe, Me.MnuJourDruStart, Me.MnuAnzStObj, Me.MnuJourEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 30)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(837, 35)
        Me.MenuStrip2.TabIndex = 19
        '
        'MnuJourLoe
        '
        Me.MnuJourLoe.Name = "MnuJourLoe"
        Me.MnuJourLoe.Size = New System.Drawing.Size(212, 31)
        Me.MnuJourLoe.Text = "markierte Zahlungen löschen"
        Me.MnuJourLoe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MnuJourDruStart
        '
        Me.MnuJourDruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator38, Me.Druckerschrift, Me.ToolStripSeparator37, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuJourDruStart.Name = "MnuJourDruStart"
        Me.MnuJourDruStart.Size = New System.Drawing.Size(73, 31)
        Me.MnuJourDruStart.Text = "drucken"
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
        Me.MnuAnzStObj.Size = New System.Drawing.Size(207, 31)
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        '
        'MnuJourEnde
        '
        Me.MnuJourEnde.Name = "MnuJourEnde"
        Me.MnuJourEnde.Size = New System.Drawing.Size(54, 31)
        Me.MnuJourEnde.Text = "Ende"
        '
        'DTPJourVon
        '
        Me.DTPJourVon.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPJourVon.Location = New System.Drawing.Point(353, 148)
        Me.DTPJourVon.Name = "DTPJourVon"
        Me.DTPJourVon.Size = New System.Drawing.Size(128, 27)
        Me.DTPJourVon.TabIndex = 3
        '
        'DTPJourBis
        '
        Me.DTPJourBis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPJourBis.Location = New System.Drawing.Point(573, 149)
        Me.DTPJourBis.Name = "DTPJourBis"
        Me.DTPJourBis.Size = New System.Drawing.Size(116, 27)
        Me.DTPJourBis.TabIndex = 4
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
        Me.MenuStrip1.Size = New System.Drawing.Size(837, 30)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator6, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator1, Me.MnuStWordgO})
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
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator16, Me.MnuBuchSollO, Me.ToolStripSeparator15, Me.MnuBuchSollm, Me.ToolStripSeparator14, Me.MnuBuchSollKaut, Me.ToolStripSeparator47, Me.MnuBuchZahl, Me.ToolStripSeparator13, Me.MnuBuchLoe, Me.ToolStripSeparator11, Me.MnuBuchAltDatLoe})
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
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(213, 6)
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator2, Me.MnuAusEinzE, Me.ToolStripSeparator26, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator7, Me.MnuAusVermo})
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
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(192, 6)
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
        Me.MnuAbr.ToolTipText = vbCrLf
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
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator3, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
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
        'LblJourVonHilfe
        '
        Me.LblJourVonHilfe.BackColor = System.Drawing.Color.White
        Me.LblJourVonHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJourVonHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJourVonHilfe.ForeColor = System.Drawing.Color.Black
        Me.LblJourVonHilfe.Location = New System.Drawing.Point(487, 153)
        Me.LblJourVonHilfe.Name = "LblJourVonHilfe"
        Me.LblJourVonHilfe.Size = New System.Drawing.Size(28, 19)
        Me.LblJourVonHilfe.TabIndex = 23
        Me.LblJourVonHilfe.Text = "?"
        Me.LblJourVonHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblJourBisHilfe
        '
        Me.LblJourBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblJourBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblJourBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblJourBisHilfe.Location = New System.Drawing.Point(786, 152)
        Me.LblJourBisHilfe.Name = "LblJourBisHilfe"
        Me.LblJourBisHilfe.Size = New System.Drawing.Size(39, 19)
        Me.LblJourBisHilfe.TabIndex = 24
        Me.LblJourBisHilfe.Text = "?"
        Me.LblJourBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonJourAnzNeu
        '
        Me.ButtonJourAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonJourAnzNeu.ForeColor = System.Drawing.Color.Black
        Me.ButtonJourAnzNeu.Location = New System.Drawing.Point(695, 149)
        Me.ButtonJourAnzNeu.Name = "ButtonJourAnzNeu"
        Me.ButtonJourAnzNeu.Size = New System.Drawing.Size(85, 26)
        Me.ButtonJourAnzNeu.TabIndex = 5
        Me.ButtonJourAnzNeu.Text = "Anzeige neu"
        Me.ButtonJourAnzNeu.UseVisualStyleBackColor = False
        '
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.ForeColor = System.Drawing.Color.Black
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(14, 91)
        Me.ListViewObjNr.MultiSelect = False
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(266, 52)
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
        Me.ListViewBanken.Location = New System.Drawing.Point(297, 90)
        Me.ListViewBanken.MultiSelect = False
        Me.ListViewBanken.Name = "ListViewBanken"
        Me.ListViewBanken.Size = New System.Drawing.Size(282, 48)
        Me.ListViewBanken.TabIndex = 1
        Me.ListViewBanken.UseCompatibleStateImageBehavior = False
        Me.ListViewBanken.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BackColor = System.Drawing.Color.White
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.ForeColor = System.Drawing.Color.Black
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(14, 191)
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(575, 102)
        Me.ListViewAnzeige.TabIndex = 245
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ListViewUSt
        '
        Me.ListViewUSt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewUSt.FullRowSelect = True
        Me.ListViewUSt.GridLines = True
        Me.ListViewUSt.HideSelection = False
        Me.ListViewUSt.Location = New System.Drawing.Point(14, 358)
        Me.ListViewUSt.Name = "ListViewUSt"
        Me.ListViewUSt.Size = New System.Drawing.Size(591, 45)
        Me.ListViewUSt.TabIndex = 246
        Me.ListViewUSt.UseCompatibleStateImageBehavior = False
        Me.ListViewUSt.View = System.Windows.Forms.View.Details
        '
        'LblListViewAnzeigeHilfe
        '
        Me.LblListViewAnzeigeHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeHilfe.Location = New System.Drawing.Point(521, 191)
        Me.LblListViewAnzeigeHilfe.Name = "LblListViewAnzeigeHilfe"
        Me.LblListViewAnzeigeHilfe.Size = New System.Drawing.Size(33, 18)
        Me.LblListViewAnzeigeHilfe.TabIndex = 247
        Me.LblListViewAnzeigeHilfe.Text = "?"
        Me.LblListViewAnzeigeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewUStHilfe
        '
        Me.LblListViewUStHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewUStHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewUStHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewUStHilfe.Location = New System.Drawing.Point(554, 358)
        Me.LblListViewUStHilfe.Name = "LblListViewUStHilfe"
        Me.LblListViewUStHilfe.Size = New System.Drawing.Size(51, 18)
        Me.LblListViewUStHilfe.TabIndex = 248
        Me.LblListViewUStHilfe.Text = "?"
        Me.LblListViewUStHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(28, 409)
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(121, 26)
        Me.ListViewEhtNr.TabIndex = 250
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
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
        'H5PJour
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(837, 547)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.LblListViewUStHilfe)
        Me.Controls.Add(Me.LblListViewAnzeigeHilfe)
        Me.Controls.Add(Me.ListViewUSt)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewBanken)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.ButtonJourAnzNeu)
        Me.Controls.Add(Me.LblJourBisHilfe)
        Me.Controls.Add(Me.LblJourVonHilfe)
        Me.Controls.Add(Me.DTPJourBis)
        Me.Controls.Add(Me.DTPJourVon)
        Me.Controls.Add(Me.LblJourUeb1)
        Me.Controls.Add(Me.LblJourNachBisDatum)
        Me.Controls.Add(Me.LblJourAnzahl)
        Me.Controls.Add(Me.LblJourVorVonDatum)
        Me.Controls.Add(Me.LblJourBis)
        Me.Controls.Add(Me.LblJourDatumVon)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(140, 187)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PJour"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PJour - Journal"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
