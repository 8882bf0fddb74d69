Partial Class H5PSaldogO
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PSaldogO))
        Me.GroupSaldogOAVM = New System.Windows.Forms.GroupBox
        Me.ButtonSaldogONurMonatAnzNeu = New System.Windows.Forms.Button
        Me.ButtonSaldogONurVortraegeAnzNeu = New System.Windows.Forms.Button
        Me.ButtonSaldogOAlleAnzNeu = New System.Windows.Forms.Button
        Me.LblSaldogONurMonatHilfe = New System.Windows.Forms.Label
        Me.LblSaldogONurVortraegeBisHilfe = New System.Windows.Forms.Label
        Me.LblSaldogOAlleBisHilfe = New System.Windows.Forms.Label
        Me.DTPSaldogONurMonat = New System.Windows.Forms.DateTimePicker
        Me.DTPSaldogONurVortraegeBis = New System.Windows.Forms.DateTimePicker
        Me.DTPSaldogONurVortraegeVon = New System.Windows.Forms.DateTimePicker
        Me.DTPSaldogOAlleBis = New System.Windows.Forms.DateTimePicker
        Me.DTPSaldogOAlleVon = New System.Windows.Forms.DateTimePicker
        Me.RadioSaldogONurMonat = New System.Windows.Forms.RadioButton
        Me.RadioSaldogONurVortraegeVon = New System.Windows.Forms.RadioButton
        Me.RadioSaldogOAlleVon = New System.Windows.Forms.RadioButton
        Me.LblSaldogONurVortraegeBis = New System.Windows.Forms.Label
        Me.LblSaldogOAlleBis = New System.Windows.Forms.Label
        Me.LblSaldogOUeb1 = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuSaldogODruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSaldogOEnde = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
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
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.ListViewAnzeige = New System.Windows.Forms.ListView
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.LblListViewAnzeigeHilfe = New System.Windows.Forms.Label
        Me.GroupSaldogOAM = New System.Windows.Forms.GroupBox
        Me.RadioSaldogONurMinEht = New System.Windows.Forms.RadioButton
        Me.RadioSaldogOAlleEht = New System.Windows.Forms.RadioButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupSaldogOAVM.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupSaldogOAM.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupSaldogOAVM
        '
        Me.GroupSaldogOAVM.BackColor = System.Drawing.Color.White
        Me.GroupSaldogOAVM.Controls.Add(Me.ButtonSaldogONurMonatAnzNeu)
        Me.GroupSaldogOAVM.Controls.Add(Me.ButtonSaldogONurVortraegeAnzNeu)
        Me.GroupSaldogOAVM.Controls.Add(Me.ButtonSaldogOAlleAnzNeu)
        Me.GroupSaldogOAVM.Controls.Add(Me.LblSaldogONurMonatHilfe)
        Me.GroupSaldogOAVM.Controls.Add(Me.LblSaldogONurVortraegeBisHilfe)
        Me.GroupSaldogOAVM.Controls.Add(Me.LblSaldogOAlleBisHilfe)
        Me.GroupSaldogOAVM.Controls.Add(Me.DTPSaldogONurMonat)
        Me.GroupSaldogOAVM.Controls.Add(Me.DTPSaldogONurVortraegeBis)
        Me.GroupSaldogOAVM.Controls.Add(Me.DTPSaldogONurVortraegeVon)
        Me.GroupSaldogOAVM.Controls.Add(Me.DTPSaldogOAlleBis)
        Me.GroupSaldogOAVM.Controls.Add(Me.DTPSaldogOAlleVon)
        Me.GroupSaldogOAVM.Controls.Add(Me.RadioSaldogONurMonat)
        Me.GroupSaldogOAVM.Controls.Add(Me.RadioSaldogONurVortraegeVon)
        Me.GroupSaldogOAVM.Controls.Add(Me.RadioSaldogOAlleVon)
        Me.GroupSaldogOAVM.Controls.Add(Me.LblSaldogONurVortraegeBis)
        Me.GroupSaldogOAVM.Controls.Add(Me.LblSaldogOAlleBis)
        Me.GroupSaldogOAVM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupSaldogOAVM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupSaldogOAVM.Location = New System.Drawing.Point(10, 122)
        Me.GroupSaldogOAVM.Name = "GroupSaldogOAVM"
        Me.GroupSaldogOAVM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupSaldogOAVM.Size = New System.Drawing.Size(893, 106)
        Me.GroupSaldogOAVM.TabIndex = 1
        Me.GroupSaldogOAVM.TabStop = False
        Me.GroupSaldogOAVM.Text = "Hier bestimmen Sie den Umfang der Saldenliste. Markieren Sie eine der folgenden Ze" & _
            "ilen."
        '
        'ButtonSaldogONurMonatAnzNeu
        '
        Me.ButtonSaldogONurMonatAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonSaldogONurMonatAnzNeu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaldogONurMonatAnzNeu.Location = New System.Drawing.Point(654, 75)
        Me.ButtonSaldogONurMonatAnzNeu.Name = "ButtonSaldogONurMonatAnzNeu"
        Me.ButtonSaldogONurMonatAnzNeu.Size = New System.Drawing.Size(99, 23)
        Me.ButtonSaldogONurMonatAnzNeu.TabIndex = 12
        Me.ButtonSaldogONurMonatAnzNeu.Text = "Anzeige neu"
        Me.ButtonSaldogONurMonatAnzNeu.UseVisualStyleBackColor = False
        '
        'ButtonSaldogONurVortraegeAnzNeu
        '
        Me.ButtonSaldogONurVortraegeAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonSaldogONurVortraegeAnzNeu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaldogONurVortraegeAnzNeu.Location = New System.Drawing.Point(766, 50)
        Me.ButtonSaldogONurVortraegeAnzNeu.Name = "ButtonSaldogONurVortraegeAnzNeu"
        Me.ButtonSaldogONurVortraegeAnzNeu.Size = New System.Drawing.Size(99, 23)
        Me.ButtonSaldogONurVortraegeAnzNeu.TabIndex = 9
        Me.ButtonSaldogONurVortraegeAnzNeu.Text = "Anz neu"
        Me.ButtonSaldogONurVortraegeAnzNeu.UseVisualStyleBackColor = False
        '
        'ButtonSaldogOAlleAnzNeu
        '
        Me.ButtonSaldogOAlleAnzNeu.BackColor = System.Drawing.Color.White
        Me.ButtonSaldogOAlleAnzNeu.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaldogOAlleAnzNeu.Location = New System.Drawing.Point(766, 21)
        Me.ButtonSaldogOAlleAnzNeu.Name = "ButtonSaldogOAlleAnzNeu"
        Me.ButtonSaldogOAlleAnzNeu.Size = New System.Drawing.Size(99, 23)
        Me.ButtonSaldogOAlleAnzNeu.TabIndex = 5
        Me.ButtonSaldogOAlleAnzNeu.Text = "Anz neu"
        Me.ButtonSaldogOAlleAnzNeu.UseVisualStyleBackColor = False
        '
        'LblSaldogONurMonatHilfe
        '
        Me.LblSaldogONurMonatHilfe.BackColor = System.Drawing.Color.White
        Me.LblSaldogONurMonatHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldogONurMonatHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldogONurMonatHilfe.Location = New System.Drawing.Point(871, 73)
        Me.LblSaldogONurMonatHilfe.Name = "LblSaldogONurMonatHilfe"
        Me.LblSaldogONurMonatHilfe.Size = New System.Drawing.Size(15, 25)
        Me.LblSaldogONurMonatHilfe.TabIndex = 21
        Me.LblSaldogONurMonatHilfe.Text = "?"
        Me.LblSaldogONurMonatHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldogONurVortraegeBisHilfe
        '
        Me.LblSaldogONurVortraegeBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblSaldogONurVortraegeBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldogONurVortraegeBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldogONurVortraegeBisHilfe.Location = New System.Drawing.Point(871, 49)
        Me.LblSaldogONurVortraegeBisHilfe.Name = "LblSaldogONurVortraegeBisHilfe"
        Me.LblSaldogONurVortraegeBisHilfe.Size = New System.Drawing.Size(15, 24)
        Me.LblSaldogONurVortraegeBisHilfe.TabIndex = 19
        Me.LblSaldogONurVortraegeBisHilfe.Text = "?"
        Me.LblSaldogONurVortraegeBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldogOAlleBisHilfe
        '
        Me.LblSaldogOAlleBisHilfe.BackColor = System.Drawing.Color.White
        Me.LblSaldogOAlleBisHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldogOAlleBisHilfe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldogOAlleBisHilfe.Location = New System.Drawing.Point(871, 25)
        Me.LblSaldogOAlleBisHilfe.Name = "LblSaldogOAlleBisHilfe"
        Me.LblSaldogOAlleBisHilfe.Size = New System.Drawing.Size(15, 24)
        Me.LblSaldogOAlleBisHilfe.TabIndex = 18
        Me.LblSaldogOAlleBisHilfe.Text = "?"
        Me.LblSaldogOAlleBisHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTPSaldogONurMonat
        '
        Me.DTPSaldogONurMonat.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldogONurMonat.Location = New System.Drawing.Point(534, 75)
        Me.DTPSaldogONurMonat.Name = "DTPSaldogONurMonat"
        Me.DTPSaldogONurMonat.Size = New System.Drawing.Size(114, 25)
        Me.DTPSaldogONurMonat.TabIndex = 11
        '
        'DTPSaldogONurVortraegeBis
        '
        Me.DTPSaldogONurVortraegeBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldogONurVortraegeBis.Location = New System.Drawing.Point(654, 49)
        Me.DTPSaldogONurVortraegeBis.Name = "DTPSaldogONurVortraegeBis"
        Me.DTPSaldogONurVortraegeBis.Size = New System.Drawing.Size(103, 25)
        Me.DTPSaldogONurVortraegeBis.TabIndex = 8
        '
        'DTPSaldogONurVortraegeVon
        '
        Me.DTPSaldogONurVortraegeVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldogONurVortraegeVon.Location = New System.Drawing.Point(488, 50)
        Me.DTPSaldogONurVortraegeVon.Name = "DTPSaldogONurVortraegeVon"
        Me.DTPSaldogONurVortraegeVon.Size = New System.Drawing.Size(119, 25)
        Me.DTPSaldogONurVortraegeVon.TabIndex = 7
        '
        'DTPSaldogOAlleBis
        '
        Me.DTPSaldogOAlleBis.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldogOAlleBis.Location = New System.Drawing.Point(657, 25)
        Me.DTPSaldogOAlleBis.Name = "DTPSaldogOAlleBis"
        Me.DTPSaldogOAlleBis.Size = New System.Drawing.Size(103, 25)
        Me.DTPSaldogOAlleBis.TabIndex = 4
        '
        'DTPSaldogOAlleVon
        '
        Me.DTPSaldogOAlleVon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPSaldogOAlleVon.Location = New System.Drawing.Point(479, 19)
        Me.DTPSaldogOAlleVon.Name = "DTPSaldogOAlleVon"
        Me.DTPSaldogOAlleVon.Size = New System.Drawing.Size(107, 25)
        Me.DTPSaldogOAlleVon.TabIndex = 3
        '
        'RadioSaldogONurMonat
        '
        Me.RadioSaldogONurMonat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldogONurMonat.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldogONurMonat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldogONurMonat.Location = New System.Drawing.Point(5, 79)
        Me.RadioSaldogONurMonat.Name = "RadioSaldogONurMonat"
        Me.RadioSaldogONurMonat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldogONurMonat.Size = New System.Drawing.Size(523, 21)
        Me.RadioSaldogONurMonat.TabIndex = 2
        Me.RadioSaldogONurMonat.Text = "Saldenliste für Buchungen (ohne Vorträge) nur Abrechnungsmonat "
        Me.RadioSaldogONurMonat.UseVisualStyleBackColor = False
        '
        'RadioSaldogONurVortraegeVon
        '
        Me.RadioSaldogONurVortraegeVon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldogONurVortraegeVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldogONurVortraegeVon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldogONurVortraegeVon.Location = New System.Drawing.Point(5, 50)
        Me.RadioSaldogONurVortraegeVon.Name = "RadioSaldogONurVortraegeVon"
        Me.RadioSaldogONurVortraegeVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldogONurVortraegeVon.Size = New System.Drawing.Size(477, 23)
        Me.RadioSaldogONurVortraegeVon.TabIndex = 1
        Me.RadioSaldogONurVortraegeVon.Text = "Saldenliste für Buchungen (nur Vorträge) der Abrechnungsmonate von "
        Me.RadioSaldogONurVortraegeVon.UseVisualStyleBackColor = False
        '
        'RadioSaldogOAlleVon
        '
        Me.RadioSaldogOAlleVon.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldogOAlleVon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioSaldogOAlleVon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioSaldogOAlleVon.Location = New System.Drawing.Point(5, 25)
        Me.RadioSaldogOAlleVon.Name = "RadioSaldogOAlleVon"
        Me.RadioSaldogOAlleVon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioSaldogOAlleVon.Size = New System.Drawing.Size(459, 21)
        Me.RadioSaldogOAlleVon.TabIndex = 0
        Me.RadioSaldogOAlleVon.Text = "Saldenliste für alle Buchungen der Abrechnungsmonate von "
        Me.RadioSaldogOAlleVon.UseVisualStyleBackColor = False
        '
        'LblSaldogONurVortraegeBis
        '
        Me.LblSaldogONurVortraegeBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSaldogONurVortraegeBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldogONurVortraegeBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSaldogONurVortraegeBis.ForeColor = System.Drawing.Color.Black
        Me.LblSaldogONurVortraegeBis.Location = New System.Drawing.Point(613, 54)
        Me.LblSaldogONurVortraegeBis.Name = "LblSaldogONurVortraegeBis"
        Me.LblSaldogONurVortraegeBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSaldogONurVortraegeBis.Size = New System.Drawing.Size(35, 21)
        Me.LblSaldogONurVortraegeBis.TabIndex = 15
        Me.LblSaldogONurVortraegeBis.Text = "bis "
        Me.LblSaldogONurVortraegeBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldogOAlleBis
        '
        Me.LblSaldogOAlleBis.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSaldogOAlleBis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldogOAlleBis.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSaldogOAlleBis.ForeColor = System.Drawing.Color.Black
        Me.LblSaldogOAlleBis.Location = New System.Drawing.Point(613, 25)
        Me.LblSaldogOAlleBis.Name = "LblSaldogOAlleBis"
        Me.LblSaldogOAlleBis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSaldogOAlleBis.Size = New System.Drawing.Size(38, 21)
        Me.LblSaldogOAlleBis.TabIndex = 13
        Me.LblSaldogOAlleBis.Text = "bis "
        Me.LblSaldogOAlleBis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldogOUeb1
        '
        Me.LblSaldogOUeb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSaldogOUeb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSaldogOUeb1.ForeColor = System.Drawing.Color.Black
        Me.LblSaldogOUeb1.Location = New System.Drawing.Point(21, 69)
        Me.LblSaldogOUeb1.Name = "LblSaldogOUeb1"
        Me.LblSaldogOUeb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSaldogOUeb1.Size = New System.Drawing.Size(716, 22)
        Me.LblSaldogOUeb1.TabIndex = 18
        Me.LblSaldogOUeb1.Text = "LblSaldogOUeb1"
        Me.LblSaldogOUeb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSaldogODruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtKtoAuszug, Me.MnuSaldogOEnde})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(954, 28)
        Me.MenuStrip2.TabIndex = 19
        '
        'MnuSaldogODruStart
        '
        Me.MnuSaldogODruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator37, Me.Druckerschrift, Me.ToolStripSeparator38, Me.Druckvorschau, Me.ToolStripSeparator36, Me.Drucken})
        Me.MnuSaldogODruStart.Name = "MnuSaldogODruStart"
        Me.MnuSaldogODruStart.Size = New System.Drawing.Size(73, 24)
        Me.MnuSaldogODruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(183, 6)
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
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(237, 24)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen"
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(238, 24)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug Wohnung anzeigen"
        '
        'MnuSaldogOEnde
        '
        Me.MnuSaldogOEnde.Name = "MnuSaldogOEnde"
        Me.MnuSaldogOEnde.Size = New System.Drawing.Size(54, 24)
        Me.MnuSaldogOEnde.Text = "Ende"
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
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(948, 29)
        Me.MenuStrip1.TabIndex = 20
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator7, Me.MnuStEht, Me.ToolStripSeparator9, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStAnw, Me.ToolStripSeparator5, Me.MnuStAnz, Me.ToolStripSeparator4, Me.MnuStTermigO, Me.ToolStripSeparator3, Me.MnuStWordgO, Me.ToolStripSeparator1})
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
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator27, Me.MnuAusEinzM, Me.ToolStripSeparator26, Me.MnuAusEinzE, Me.ToolStripSeparator2, Me.MnuAusAusl, Me.ToolStripSeparator25, Me.MnuAusKaut, Me.ToolStripSeparator24, Me.MnuAusObjAu, Me.ToolStripSeparator23, Me.MnuAusEinUeb, Me.ToolStripSeparator22, Me.MnuAusVorSt, Me.ToolStripSeparator21, Me.MnuAusMWSt, Me.ToolStripSeparator20, Me.MnuAusKonto, Me.ToolStripSeparator19, Me.MnuAusSaldogO, Me.ToolStripSeparator18, Me.MnuAusSaldoaO, Me.ToolStripSeparator17, Me.MnuAusMahn, Me.ToolStripSeparator11, Me.MnuAusVermo})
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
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
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator6, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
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
        'ListViewObjNr
        '
        Me.ListViewObjNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewObjNr.FullRowSelect = True
        Me.ListViewObjNr.GridLines = True
        Me.ListViewObjNr.HideSelection = False
        Me.ListViewObjNr.Location = New System.Drawing.Point(22, 93)
        Me.ListViewObjNr.Name = "ListViewObjNr"
        Me.ListViewObjNr.Size = New System.Drawing.Size(730, 23)
        Me.ListViewObjNr.TabIndex = 0
        Me.ListViewObjNr.UseCompatibleStateImageBehavior = False
        Me.ListViewObjNr.View = System.Windows.Forms.View.Details
        '
        'ListViewAnzeige
        '
        Me.ListViewAnzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewAnzeige.FullRowSelect = True
        Me.ListViewAnzeige.GridLines = True
        Me.ListViewAnzeige.HideSelection = False
        Me.ListViewAnzeige.Location = New System.Drawing.Point(9, 327)
        Me.ListViewAnzeige.MultiSelect = False
        Me.ListViewAnzeige.Name = "ListViewAnzeige"
        Me.ListViewAnzeige.Size = New System.Drawing.Size(702, 46)
        Me.ListViewAnzeige.TabIndex = 17
        Me.ListViewAnzeige.UseCompatibleStateImageBehavior = False
        Me.ListViewAnzeige.View = System.Windows.Forms.View.Details
        '
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(12, 377)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(49, 38)
        Me.ListViewEhtNr.TabIndex = 114
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'LblListViewAnzeigeHilfe
        '
        Me.LblListViewAnzeigeHilfe.BackColor = System.Drawing.Color.White
        Me.LblListViewAnzeigeHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewAnzeigeHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewAnzeigeHilfe.Location = New System.Drawing.Point(660, 307)
        Me.LblListViewAnzeigeHilfe.Name = "LblListViewAnzeigeHilfe"
        Me.LblListViewAnzeigeHilfe.Size = New System.Drawing.Size(51, 17)
        Me.LblListViewAnzeigeHilfe.TabIndex = 115
        Me.LblListViewAnzeigeHilfe.Text = "?"
        Me.LblListViewAnzeigeHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupSaldogOAM
        '
        Me.GroupSaldogOAM.BackColor = System.Drawing.Color.White
        Me.GroupSaldogOAM.Controls.Add(Me.RadioSaldogONurMinEht)
        Me.GroupSaldogOAM.Controls.Add(Me.RadioSaldogOAlleEht)
        Me.GroupSaldogOAM.Location = New System.Drawing.Point(15, 246)
        Me.GroupSaldogOAM.Name = "GroupSaldogOAM"
        Me.GroupSaldogOAM.Size = New System.Drawing.Size(545, 42)
        Me.GroupSaldogOAM.TabIndex = 2
        Me.GroupSaldogOAM.TabStop = False
        '
        'RadioSaldogONurMinEht
        '
        Me.RadioSaldogONurMinEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldogONurMinEht.Location = New System.Drawing.Point(296, 14)
        Me.RadioSaldogONurMinEht.Name = "RadioSaldogONurMinEht"
        Me.RadioSaldogONurMinEht.Size = New System.Drawing.Size(229, 23)
        Me.RadioSaldogONurMinEht.TabIndex = 1
        Me.RadioSaldogONurMinEht.TabStop = True
        Me.RadioSaldogONurMinEht.Text = "nur Minus-Salden anzeigen"
        Me.RadioSaldogONurMinEht.UseVisualStyleBackColor = False
        '
        'RadioSaldogOAlleEht
        '
        Me.RadioSaldogOAlleEht.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioSaldogOAlleEht.ForeColor = System.Drawing.Color.Black
        Me.RadioSaldogOAlleEht.Location = New System.Drawing.Point(35, 15)
        Me.RadioSaldogOAlleEht.Name = "RadioSaldogOAlleEht"
        Me.RadioSaldogOAlleEht.Size = New System.Drawing.Size(197, 21)
        Me.RadioSaldogOAlleEht.TabIndex = 0
        Me.RadioSaldogOAlleEht.TabStop = True
        Me.RadioSaldogOAlleEht.Text = "alle Salden anzeigen"
        Me.RadioSaldogOAlleEht.UseVisualStyleBackColor = False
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
        'H5PSaldogO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(963, 510)
        Me.Controls.Add(Me.GroupSaldogOAM)
        Me.Controls.Add(Me.LblListViewAnzeigeHilfe)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.ListViewAnzeige)
        Me.Controls.Add(Me.ListViewObjNr)
        Me.Controls.Add(Me.GroupSaldogOAVM)
        Me.Controls.Add(Me.LblSaldogOUeb1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(132, 142)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "H5PSaldogO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PSaldogO  Saldenliste, gewähltes Objekt "
        Me.GroupSaldogOAVM.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupSaldogOAM.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
