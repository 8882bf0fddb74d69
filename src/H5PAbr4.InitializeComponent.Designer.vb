Partial Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H5PAbr4))
        Me.GroupAbr4LohnAntJN = New System.Windows.Forms.GroupBox()
        Me.LblGroupAbr4LohnAntJNHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr4LohnAntN = New System.Windows.Forms.RadioButton()
        Me.RadioAbr4LohnAntJ = New System.Windows.Forms.RadioButton()
        Me.GroupAbr4IhreZaehlerJN = New System.Windows.Forms.GroupBox()
        Me.LblGroupAbr4IhreZaehlerJNHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr4ZaehlerDruN = New System.Windows.Forms.RadioButton()
        Me.RadioAbr4ZaehlerDruJ = New System.Windows.Forms.RadioButton()
        Me.ButtonAbr4Zurueck = New System.Windows.Forms.Button()
        Me.GroupAbr4IhrAnsprechDruJN = New System.Windows.Forms.GroupBox()
        Me.LblAbr4IhrAnsprechDruJN = New System.Windows.Forms.Label()
        Me.RadioAbr4IhrAnsprechDruN = New System.Windows.Forms.RadioButton()
        Me.RadioAbr4IhrAnsprechDruJ = New System.Windows.Forms.RadioButton()
        Me.TxtAbr4IhrAnsprechZ3 = New System.Windows.Forms.TextBox()
        Me.TxtAbr4IhrAnsprechZ2 = New System.Windows.Forms.TextBox()
        Me.TxtAbr4IhrAnsprechZ1 = New System.Windows.Forms.TextBox()
        Me.GroupAbr4NeueVorausJN = New System.Windows.Forms.GroupBox()
        Me.LblGroupAbr4NeueVorausJNHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr4NeueVorausN = New System.Windows.Forms.RadioButton()
        Me.RadioAbr4NeueVorausJ = New System.Windows.Forms.RadioButton()
        Me.GroupAbr4IhreEinzJN = New System.Windows.Forms.GroupBox()
        Me.LblGroupAbr4IhreEinzJNHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr4IhreEinzN = New System.Windows.Forms.RadioButton()
        Me.RadioAbr4IhreEinzJ = New System.Windows.Forms.RadioButton()
        Me.CboAbr4Banken = New System.Windows.Forms.ComboBox()
        Me.TxtAbr4Z4 = New System.Windows.Forms.TextBox()
        Me.TxtAbr4Z3 = New System.Windows.Forms.TextBox()
        Me.TxtAbr4Z2 = New System.Windows.Forms.TextBox()
        Me.TxtAbr4Z1 = New System.Windows.Forms.TextBox()
        Me.LblAbr4Banken = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MnuAbr4ZusAnz = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr4ZusKontrolleSummen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusKontrolleWoh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusNeueVortraege = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusPersTage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZaehl15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr4ZusZ1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ123 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ234 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusZ345 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusNeueVoraus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusRueck1234Allg = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr4ZusRueck1Allg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusRueck2Allg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusRueck3Allg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4ZusRueck4Allg = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr4DruStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4DruStartAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauAbr1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenAbr1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenAbrA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbr4DruStartZus = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauZus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenZus = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtStamm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAbr4Ende = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocumentZus = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ListViewEhtNr = New System.Windows.Forms.ListView()
        Me.ListViewIhreEinzEM = New System.Windows.Forms.ListView()
        Me.LblListViewLohnAnt = New System.Windows.Forms.Label()
        Me.ButtonListViewZusEnde = New System.Windows.Forms.Button()
        Me.ListViewZus = New System.Windows.Forms.ListView()
        Me.LblTxtAbr4Z1Hilfe = New System.Windows.Forms.Label()
        Me.PanelAbr4Anzeige = New System.Windows.Forms.Panel()
        Me.ListViewLohnAnt = New System.Windows.Forms.ListView()
        Me.ListViewRueck4 = New System.Windows.Forms.ListView()
        Me.LblListViewRueck4 = New System.Windows.Forms.Label()
        Me.ListViewRueck3 = New System.Windows.Forms.ListView()
        Me.LblListViewRueck3 = New System.Windows.Forms.Label()
        Me.ListViewRueck2 = New System.Windows.Forms.ListView()
        Me.LblListViewRueck2 = New System.Windows.Forms.Label()
        Me.ListViewHausgeld = New System.Windows.Forms.ListView()
        Me.LblListViewHausgeld = New System.Windows.Forms.Label()
        Me.ListViewNKAbr = New System.Windows.Forms.ListView()
        Me.ListViewRueck1 = New System.Windows.Forms.ListView()
        Me.LblListViewRueck1 = New System.Windows.Forms.Label()
        Me.LblListViewNKAbr = New System.Windows.Forms.Label()
        Me.LblListViewIhreEinzEM = New System.Windows.Forms.Label()
        Me.PrintDocumentNKAbr = New System.Drawing.Printing.PrintDocument()
        Me.LblListViewZus = New System.Windows.Forms.Label()
        Me.LblAbr4Oben1 = New System.Windows.Forms.Label()
        Me.GroupAbr4RechNrJN = New System.Windows.Forms.GroupBox()
        Me.TxtAbr4RechNr = New System.Windows.Forms.TextBox()
        Me.LblGroupAbr4RechNr = New System.Windows.Forms.Label()
        Me.LblGroupAbr4RechNrJNHilfe = New System.Windows.Forms.Label()
        Me.RadioAbr4RechNrN = New System.Windows.Forms.RadioButton()
        Me.RadioAbr4RechNrJ = New System.Windows.Forms.RadioButton()
        Me.GroupAbr4LohnAntJN.SuspendLayout()
        Me.GroupAbr4IhreZaehlerJN.SuspendLayout()
        Me.GroupAbr4IhrAnsprechDruJN.SuspendLayout()
        Me.GroupAbr4NeueVorausJN.SuspendLayout()
        Me.GroupAbr4IhreEinzJN.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.PanelAbr4Anzeige.SuspendLayout()
        Me.GroupAbr4RechNrJN.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupAbr4LohnAntJN
        '
        Me.GroupAbr4LohnAntJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4LohnAntJN.Controls.Add(Me.LblGroupAbr4LohnAntJNHilfe)
        Me.GroupAbr4LohnAntJN.Controls.Add(Me.RadioAbr4LohnAntN)
        Me.GroupAbr4LohnAntJN.Controls.Add(Me.RadioAbr4LohnAntJ)
        Me.GroupAbr4LohnAntJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4LohnAntJN.Location = New System.Drawing.Point(515, 419)
        Me.GroupAbr4LohnAntJN.Name = "GroupAbr4LohnAntJN"
        Me.GroupAbr4LohnAntJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4LohnAntJN.Size = New System.Drawing.Size(181, 45)
        Me.GroupAbr4LohnAntJN.TabIndex = 31
        Me.GroupAbr4LohnAntJN.TabStop = False
        Me.GroupAbr4LohnAntJN.Text = "Liste Lohnanteile"
        '
        'LblGroupAbr4LohnAntJNHilfe
        '
        Me.LblGroupAbr4LohnAntJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGroupAbr4LohnAntJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroupAbr4LohnAntJNHilfe.Location = New System.Drawing.Point(145, 20)
        Me.LblGroupAbr4LohnAntJNHilfe.Name = "LblGroupAbr4LohnAntJNHilfe"
        Me.LblGroupAbr4LohnAntJNHilfe.Size = New System.Drawing.Size(25, 20)
        Me.LblGroupAbr4LohnAntJNHilfe.TabIndex = 21
        Me.LblGroupAbr4LohnAntJNHilfe.Text = "?"
        Me.LblGroupAbr4LohnAntJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4LohnAntN
        '
        Me.RadioAbr4LohnAntN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4LohnAntN.Checked = True
        Me.RadioAbr4LohnAntN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4LohnAntN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4LohnAntN.Location = New System.Drawing.Point(78, 20)
        Me.RadioAbr4LohnAntN.Name = "RadioAbr4LohnAntN"
        Me.RadioAbr4LohnAntN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4LohnAntN.Size = New System.Drawing.Size(61, 20)
        Me.RadioAbr4LohnAntN.TabIndex = 1
        Me.RadioAbr4LohnAntN.TabStop = True
        Me.RadioAbr4LohnAntN.Text = "Nein"
        Me.RadioAbr4LohnAntN.UseVisualStyleBackColor = False
        '
        'RadioAbr4LohnAntJ
        '
        Me.RadioAbr4LohnAntJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4LohnAntJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4LohnAntJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4LohnAntJ.Location = New System.Drawing.Point(7, 17)
        Me.RadioAbr4LohnAntJ.Name = "RadioAbr4LohnAntJ"
        Me.RadioAbr4LohnAntJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4LohnAntJ.Size = New System.Drawing.Size(48, 23)
        Me.RadioAbr4LohnAntJ.TabIndex = 0
        Me.RadioAbr4LohnAntJ.TabStop = True
        Me.RadioAbr4LohnAntJ.Text = "Ja"
        Me.RadioAbr4LohnAntJ.UseVisualStyleBackColor = False
        '
        'GroupAbr4IhreZaehlerJN
        '
        Me.GroupAbr4IhreZaehlerJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4IhreZaehlerJN.Controls.Add(Me.LblGroupAbr4IhreZaehlerJNHilfe)
        Me.GroupAbr4IhreZaehlerJN.Controls.Add(Me.RadioAbr4ZaehlerDruN)
        Me.GroupAbr4IhreZaehlerJN.Controls.Add(Me.RadioAbr4ZaehlerDruJ)
        Me.GroupAbr4IhreZaehlerJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4IhreZaehlerJN.Location = New System.Drawing.Point(521, 321)
        Me.GroupAbr4IhreZaehlerJN.Name = "GroupAbr4IhreZaehlerJN"
        Me.GroupAbr4IhreZaehlerJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4IhreZaehlerJN.Size = New System.Drawing.Size(178, 39)
        Me.GroupAbr4IhreZaehlerJN.TabIndex = 29
        Me.GroupAbr4IhreZaehlerJN.TabStop = False
        Me.GroupAbr4IhreZaehlerJN.Text = "Zeilen Zählerstände"
        '
        'LblGroupAbr4IhreZaehlerJNHilfe
        '
        Me.LblGroupAbr4IhreZaehlerJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGroupAbr4IhreZaehlerJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroupAbr4IhreZaehlerJNHilfe.Location = New System.Drawing.Point(147, 14)
        Me.LblGroupAbr4IhreZaehlerJNHilfe.Name = "LblGroupAbr4IhreZaehlerJNHilfe"
        Me.LblGroupAbr4IhreZaehlerJNHilfe.Size = New System.Drawing.Size(22, 19)
        Me.LblGroupAbr4IhreZaehlerJNHilfe.TabIndex = 19
        Me.LblGroupAbr4IhreZaehlerJNHilfe.Text = "?"
        Me.LblGroupAbr4IhreZaehlerJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4ZaehlerDruN
        '
        Me.RadioAbr4ZaehlerDruN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4ZaehlerDruN.Checked = True
        Me.RadioAbr4ZaehlerDruN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4ZaehlerDruN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4ZaehlerDruN.Location = New System.Drawing.Point(78, 14)
        Me.RadioAbr4ZaehlerDruN.Name = "RadioAbr4ZaehlerDruN"
        Me.RadioAbr4ZaehlerDruN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4ZaehlerDruN.Size = New System.Drawing.Size(70, 25)
        Me.RadioAbr4ZaehlerDruN.TabIndex = 1
        Me.RadioAbr4ZaehlerDruN.TabStop = True
        Me.RadioAbr4ZaehlerDruN.Text = "Nein"
        Me.RadioAbr4ZaehlerDruN.UseVisualStyleBackColor = False
        '
        'RadioAbr4ZaehlerDruJ
        '
        Me.RadioAbr4ZaehlerDruJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4ZaehlerDruJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4ZaehlerDruJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4ZaehlerDruJ.Location = New System.Drawing.Point(5, 15)
        Me.RadioAbr4ZaehlerDruJ.Name = "RadioAbr4ZaehlerDruJ"
        Me.RadioAbr4ZaehlerDruJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4ZaehlerDruJ.Size = New System.Drawing.Size(51, 18)
        Me.RadioAbr4ZaehlerDruJ.TabIndex = 0
        Me.RadioAbr4ZaehlerDruJ.TabStop = True
        Me.RadioAbr4ZaehlerDruJ.Text = "Ja"
        Me.RadioAbr4ZaehlerDruJ.UseVisualStyleBackColor = False
        '
        'ButtonAbr4Zurueck
        '
        Me.ButtonAbr4Zurueck.BackColor = System.Drawing.Color.White
        Me.ButtonAbr4Zurueck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonAbr4Zurueck.ForeColor = System.Drawing.Color.Black
        Me.ButtonAbr4Zurueck.Location = New System.Drawing.Point(521, 574)
        Me.ButtonAbr4Zurueck.Name = "ButtonAbr4Zurueck"
        Me.ButtonAbr4Zurueck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonAbr4Zurueck.Size = New System.Drawing.Size(90, 22)
        Me.ButtonAbr4Zurueck.TabIndex = 33
        Me.ButtonAbr4Zurueck.Text = "zurück "
        Me.ButtonAbr4Zurueck.UseVisualStyleBackColor = False
        '
        'GroupAbr4IhrAnsprechDruJN
        '
        Me.GroupAbr4IhrAnsprechDruJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.LblAbr4IhrAnsprechDruJN)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.RadioAbr4IhrAnsprechDruN)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.RadioAbr4IhrAnsprechDruJ)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.TxtAbr4IhrAnsprechZ3)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.TxtAbr4IhrAnsprechZ2)
        Me.GroupAbr4IhrAnsprechDruJN.Controls.Add(Me.TxtAbr4IhrAnsprechZ1)
        Me.GroupAbr4IhrAnsprechDruJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4IhrAnsprechDruJN.Location = New System.Drawing.Point(521, 58)
        Me.GroupAbr4IhrAnsprechDruJN.Name = "GroupAbr4IhrAnsprechDruJN"
        Me.GroupAbr4IhrAnsprechDruJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4IhrAnsprechDruJN.Size = New System.Drawing.Size(183, 142)
        Me.GroupAbr4IhrAnsprechDruJN.TabIndex = 26
        Me.GroupAbr4IhrAnsprechDruJN.TabStop = False
        Me.GroupAbr4IhrAnsprechDruJN.Text = "Ihr Ansprechpartner"
        '
        'LblAbr4IhrAnsprechDruJN
        '
        Me.LblAbr4IhrAnsprechDruJN.BackColor = System.Drawing.Color.White
        Me.LblAbr4IhrAnsprechDruJN.Location = New System.Drawing.Point(6, 17)
        Me.LblAbr4IhrAnsprechDruJN.Name = "LblAbr4IhrAnsprechDruJN"
        Me.LblAbr4IhrAnsprechDruJN.Size = New System.Drawing.Size(74, 23)
        Me.LblAbr4IhrAnsprechDruJN.TabIndex = 7
        Me.LblAbr4IhrAnsprechDruJN.Text = "drucken ?"
        Me.LblAbr4IhrAnsprechDruJN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioAbr4IhrAnsprechDruN
        '
        Me.RadioAbr4IhrAnsprechDruN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhrAnsprechDruN.Checked = True
        Me.RadioAbr4IhrAnsprechDruN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhrAnsprechDruN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhrAnsprechDruN.Location = New System.Drawing.Point(107, 38)
        Me.RadioAbr4IhrAnsprechDruN.Name = "RadioAbr4IhrAnsprechDruN"
        Me.RadioAbr4IhrAnsprechDruN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhrAnsprechDruN.Size = New System.Drawing.Size(60, 24)
        Me.RadioAbr4IhrAnsprechDruN.TabIndex = 3
        Me.RadioAbr4IhrAnsprechDruN.TabStop = True
        Me.RadioAbr4IhrAnsprechDruN.Text = "Nein"
        Me.RadioAbr4IhrAnsprechDruN.UseVisualStyleBackColor = False
        '
        'RadioAbr4IhrAnsprechDruJ
        '
        Me.RadioAbr4IhrAnsprechDruJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhrAnsprechDruJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhrAnsprechDruJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhrAnsprechDruJ.Location = New System.Drawing.Point(22, 38)
        Me.RadioAbr4IhrAnsprechDruJ.Name = "RadioAbr4IhrAnsprechDruJ"
        Me.RadioAbr4IhrAnsprechDruJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhrAnsprechDruJ.Size = New System.Drawing.Size(47, 18)
        Me.RadioAbr4IhrAnsprechDruJ.TabIndex = 2
        Me.RadioAbr4IhrAnsprechDruJ.TabStop = True
        Me.RadioAbr4IhrAnsprechDruJ.Text = "Ja"
        Me.RadioAbr4IhrAnsprechDruJ.UseVisualStyleBackColor = False
        '
        'TxtAbr4IhrAnsprechZ3
        '
        Me.TxtAbr4IhrAnsprechZ3.AcceptsReturn = True
        Me.TxtAbr4IhrAnsprechZ3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4IhrAnsprechZ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4IhrAnsprechZ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4IhrAnsprechZ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4IhrAnsprechZ3.Location = New System.Drawing.Point(8, 117)
        Me.TxtAbr4IhrAnsprechZ3.MaxLength = 30
        Me.TxtAbr4IhrAnsprechZ3.Name = "TxtAbr4IhrAnsprechZ3"
        Me.TxtAbr4IhrAnsprechZ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4IhrAnsprechZ3.Size = New System.Drawing.Size(140, 25)
        Me.TxtAbr4IhrAnsprechZ3.TabIndex = 6
        '
        'TxtAbr4IhrAnsprechZ2
        '
        Me.TxtAbr4IhrAnsprechZ2.AcceptsReturn = True
        Me.TxtAbr4IhrAnsprechZ2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4IhrAnsprechZ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4IhrAnsprechZ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4IhrAnsprechZ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4IhrAnsprechZ2.Location = New System.Drawing.Point(6, 89)
        Me.TxtAbr4IhrAnsprechZ2.MaxLength = 30
        Me.TxtAbr4IhrAnsprechZ2.Name = "TxtAbr4IhrAnsprechZ2"
        Me.TxtAbr4IhrAnsprechZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4IhrAnsprechZ2.Size = New System.Drawing.Size(138, 25)
        Me.TxtAbr4IhrAnsprechZ2.TabIndex = 5
        '
        'TxtAbr4IhrAnsprechZ1
        '
        Me.TxtAbr4IhrAnsprechZ1.AcceptsReturn = True
        Me.TxtAbr4IhrAnsprechZ1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4IhrAnsprechZ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4IhrAnsprechZ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4IhrAnsprechZ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4IhrAnsprechZ1.Location = New System.Drawing.Point(5, 63)
        Me.TxtAbr4IhrAnsprechZ1.MaxLength = 30
        Me.TxtAbr4IhrAnsprechZ1.Name = "TxtAbr4IhrAnsprechZ1"
        Me.TxtAbr4IhrAnsprechZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4IhrAnsprechZ1.Size = New System.Drawing.Size(139, 25)
        Me.TxtAbr4IhrAnsprechZ1.TabIndex = 4
        '
        'GroupAbr4NeueVorausJN
        '
        Me.GroupAbr4NeueVorausJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4NeueVorausJN.Controls.Add(Me.LblGroupAbr4NeueVorausJNHilfe)
        Me.GroupAbr4NeueVorausJN.Controls.Add(Me.RadioAbr4NeueVorausN)
        Me.GroupAbr4NeueVorausJN.Controls.Add(Me.RadioAbr4NeueVorausJ)
        Me.GroupAbr4NeueVorausJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4NeueVorausJN.Location = New System.Drawing.Point(518, 275)
        Me.GroupAbr4NeueVorausJN.Name = "GroupAbr4NeueVorausJN"
        Me.GroupAbr4NeueVorausJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4NeueVorausJN.Size = New System.Drawing.Size(177, 37)
        Me.GroupAbr4NeueVorausJN.TabIndex = 28
        Me.GroupAbr4NeueVorausJN.TabStop = False
        Me.GroupAbr4NeueVorausJN.Text = "Zeile Vorauszahlungen"
        '
        'LblGroupAbr4NeueVorausJNHilfe
        '
        Me.LblGroupAbr4NeueVorausJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGroupAbr4NeueVorausJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroupAbr4NeueVorausJNHilfe.Location = New System.Drawing.Point(148, 13)
        Me.LblGroupAbr4NeueVorausJNHilfe.Name = "LblGroupAbr4NeueVorausJNHilfe"
        Me.LblGroupAbr4NeueVorausJNHilfe.Size = New System.Drawing.Size(23, 21)
        Me.LblGroupAbr4NeueVorausJNHilfe.TabIndex = 17
        Me.LblGroupAbr4NeueVorausJNHilfe.Text = "?"
        Me.LblGroupAbr4NeueVorausJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4NeueVorausN
        '
        Me.RadioAbr4NeueVorausN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4NeueVorausN.Checked = True
        Me.RadioAbr4NeueVorausN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4NeueVorausN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4NeueVorausN.Location = New System.Drawing.Point(73, 17)
        Me.RadioAbr4NeueVorausN.Name = "RadioAbr4NeueVorausN"
        Me.RadioAbr4NeueVorausN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4NeueVorausN.Size = New System.Drawing.Size(66, 19)
        Me.RadioAbr4NeueVorausN.TabIndex = 1
        Me.RadioAbr4NeueVorausN.TabStop = True
        Me.RadioAbr4NeueVorausN.Text = "Nein"
        Me.RadioAbr4NeueVorausN.UseVisualStyleBackColor = False
        '
        'RadioAbr4NeueVorausJ
        '
        Me.RadioAbr4NeueVorausJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4NeueVorausJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4NeueVorausJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4NeueVorausJ.Location = New System.Drawing.Point(6, 15)
        Me.RadioAbr4NeueVorausJ.Name = "RadioAbr4NeueVorausJ"
        Me.RadioAbr4NeueVorausJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4NeueVorausJ.Size = New System.Drawing.Size(51, 22)
        Me.RadioAbr4NeueVorausJ.TabIndex = 0
        Me.RadioAbr4NeueVorausJ.TabStop = True
        Me.RadioAbr4NeueVorausJ.Text = "Ja"
        Me.RadioAbr4NeueVorausJ.UseVisualStyleBackColor = False
        '
        'GroupAbr4IhreEinzJN
        '
        Me.GroupAbr4IhreEinzJN.BackColor = System.Drawing.SystemColors.Window
        Me.GroupAbr4IhreEinzJN.Controls.Add(Me.LblGroupAbr4IhreEinzJNHilfe)
        Me.GroupAbr4IhreEinzJN.Controls.Add(Me.RadioAbr4IhreEinzN)
        Me.GroupAbr4IhreEinzJN.Controls.Add(Me.RadioAbr4IhreEinzJ)
        Me.GroupAbr4IhreEinzJN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GroupAbr4IhreEinzJN.Location = New System.Drawing.Point(518, 373)
        Me.GroupAbr4IhreEinzJN.Name = "GroupAbr4IhreEinzJN"
        Me.GroupAbr4IhreEinzJN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupAbr4IhreEinzJN.Size = New System.Drawing.Size(175, 37)
        Me.GroupAbr4IhreEinzJN.TabIndex = 30
        Me.GroupAbr4IhreEinzJN.TabStop = False
        Me.GroupAbr4IhreEinzJN.Text = "Liste  Einzahlungen"
        '
        'LblGroupAbr4IhreEinzJNHilfe
        '
        Me.LblGroupAbr4IhreEinzJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGroupAbr4IhreEinzJNHilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroupAbr4IhreEinzJNHilfe.Location = New System.Drawing.Point(151, 17)
        Me.LblGroupAbr4IhreEinzJNHilfe.Name = "LblGroupAbr4IhreEinzJNHilfe"
        Me.LblGroupAbr4IhreEinzJNHilfe.Size = New System.Drawing.Size(18, 20)
        Me.LblGroupAbr4IhreEinzJNHilfe.TabIndex = 15
        Me.LblGroupAbr4IhreEinzJNHilfe.Text = "?"
        Me.LblGroupAbr4IhreEinzJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4IhreEinzN
        '
        Me.RadioAbr4IhreEinzN.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhreEinzN.Checked = True
        Me.RadioAbr4IhreEinzN.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhreEinzN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhreEinzN.Location = New System.Drawing.Point(78, 18)
        Me.RadioAbr4IhreEinzN.Name = "RadioAbr4IhreEinzN"
        Me.RadioAbr4IhreEinzN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhreEinzN.Size = New System.Drawing.Size(58, 21)
        Me.RadioAbr4IhreEinzN.TabIndex = 1
        Me.RadioAbr4IhreEinzN.TabStop = True
        Me.RadioAbr4IhreEinzN.Text = "Nein"
        Me.RadioAbr4IhreEinzN.UseVisualStyleBackColor = False
        '
        'RadioAbr4IhreEinzJ
        '
        Me.RadioAbr4IhreEinzJ.BackColor = System.Drawing.SystemColors.Window
        Me.RadioAbr4IhreEinzJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.RadioAbr4IhreEinzJ.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RadioAbr4IhreEinzJ.Location = New System.Drawing.Point(7, 17)
        Me.RadioAbr4IhreEinzJ.Name = "RadioAbr4IhreEinzJ"
        Me.RadioAbr4IhreEinzJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioAbr4IhreEinzJ.Size = New System.Drawing.Size(60, 22)
        Me.RadioAbr4IhreEinzJ.TabIndex = 0
        Me.RadioAbr4IhreEinzJ.Text = "Ja"
        Me.RadioAbr4IhreEinzJ.UseVisualStyleBackColor = False
        '
        'CboAbr4Banken
        '
        Me.CboAbr4Banken.BackColor = System.Drawing.SystemColors.Window
        Me.CboAbr4Banken.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboAbr4Banken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboAbr4Banken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboAbr4Banken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboAbr4Banken.Location = New System.Drawing.Point(516, 243)
        Me.CboAbr4Banken.MaxDropDownItems = 6
        Me.CboAbr4Banken.Name = "CboAbr4Banken"
        Me.CboAbr4Banken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboAbr4Banken.Size = New System.Drawing.Size(183, 25)
        Me.CboAbr4Banken.TabIndex = 27
        '
        'TxtAbr4Z4
        '
        Me.TxtAbr4Z4.AcceptsReturn = True
        Me.TxtAbr4Z4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z4.Location = New System.Drawing.Point(11, 572)
        Me.TxtAbr4Z4.MaxLength = 70
        Me.TxtAbr4Z4.Name = "TxtAbr4Z4"
        Me.TxtAbr4Z4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z4.Size = New System.Drawing.Size(427, 23)
        Me.TxtAbr4Z4.TabIndex = 25
        '
        'TxtAbr4Z3
        '
        Me.TxtAbr4Z3.AcceptsReturn = True
        Me.TxtAbr4Z3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z3.Location = New System.Drawing.Point(7, 549)
        Me.TxtAbr4Z3.MaxLength = 70
        Me.TxtAbr4Z3.Name = "TxtAbr4Z3"
        Me.TxtAbr4Z3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z3.Size = New System.Drawing.Size(431, 23)
        Me.TxtAbr4Z3.TabIndex = 24
        '
        'TxtAbr4Z2
        '
        Me.TxtAbr4Z2.AcceptsReturn = True
        Me.TxtAbr4Z2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z2.Location = New System.Drawing.Point(7, 526)
        Me.TxtAbr4Z2.MaxLength = 70
        Me.TxtAbr4Z2.Name = "TxtAbr4Z2"
        Me.TxtAbr4Z2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z2.Size = New System.Drawing.Size(431, 23)
        Me.TxtAbr4Z2.TabIndex = 23
        '
        'TxtAbr4Z1
        '
        Me.TxtAbr4Z1.AcceptsReturn = True
        Me.TxtAbr4Z1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAbr4Z1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4Z1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAbr4Z1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAbr4Z1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAbr4Z1.Location = New System.Drawing.Point(7, 504)
        Me.TxtAbr4Z1.MaxLength = 70
        Me.TxtAbr4Z1.Name = "TxtAbr4Z1"
        Me.TxtAbr4Z1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAbr4Z1.Size = New System.Drawing.Size(431, 23)
        Me.TxtAbr4Z1.TabIndex = 22
        '
        'LblAbr4Banken
        '
        Me.LblAbr4Banken.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr4Banken.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAbr4Banken.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAbr4Banken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblAbr4Banken.Location = New System.Drawing.Point(514, 203)
        Me.LblAbr4Banken.Name = "LblAbr4Banken"
        Me.LblAbr4Banken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAbr4Banken.Size = New System.Drawing.Size(185, 37)
        Me.LblAbr4Banken.TabIndex = 27
        Me.LblAbr4Banken.Text = "Bankverbindung in der Abrechnung:  "
        Me.LblAbr4Banken.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusAnz, Me.MnuAbr4DruStart, Me.MnuAnzStObj, Me.MnuAnzEhtStamm, Me.MnuAnzEhtSuAbr, Me.MnuAbr4Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(940, 28)
        Me.MenuStrip2.TabIndex = 42
        '
        'MnuAbr4ZusAnz
        '
        Me.MnuAbr4ZusAnz.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusKontrolleSummen, Me.ToolStripSeparator15, Me.MnuAbr4ZusKontrolleWoh, Me.ToolStripSeparator14, Me.MnuAbr4ZusNeueVortraege, Me.ToolStripSeparator13, Me.MnuAbr4ZusPersTage, Me.ToolStripSeparator7, Me.MnuAbr4ZusZaehl15, Me.ToolStripSeparator6, Me.MnuAbr4ZusNeueVoraus, Me.ToolStripSeparator3, Me.MnuAbr4ZusRueck1234Allg})
        Me.MnuAbr4ZusAnz.Name = "MnuAbr4ZusAnz"
        Me.MnuAbr4ZusAnz.Size = New System.Drawing.Size(220, 24)
        Me.MnuAbr4ZusAnz.Text = "Zusatzauswertungen anzeigen"
        '
        'MnuAbr4ZusKontrolleSummen
        '
        Me.MnuAbr4ZusKontrolleSummen.Name = "MnuAbr4ZusKontrolleSummen"
        Me.MnuAbr4ZusKontrolleSummen.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusKontrolleSummen.Text = "Kontrolle der Aufteilungen, nur Summen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(390, 6)
        '
        'MnuAbr4ZusKontrolleWoh
        '
        Me.MnuAbr4ZusKontrolleWoh.Name = "MnuAbr4ZusKontrolleWoh"
        Me.MnuAbr4ZusKontrolleWoh.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusKontrolleWoh.Text = "Kontrolle der Aufteilungen für alle Wohnungen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(390, 6)
        '
        'MnuAbr4ZusNeueVortraege
        '
        Me.MnuAbr4ZusNeueVortraege.Name = "MnuAbr4ZusNeueVortraege"
        Me.MnuAbr4ZusNeueVortraege.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusNeueVortraege.Text = "Liste der neuen Vorträge"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(390, 6)
        '
        'MnuAbr4ZusPersTage
        '
        Me.MnuAbr4ZusPersTage.Name = "MnuAbr4ZusPersTage"
        Me.MnuAbr4ZusPersTage.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusPersTage.Text = "Liste der Personentage"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(390, 6)
        '
        'MnuAbr4ZusZaehl15
        '
        Me.MnuAbr4ZusZaehl15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusZ1, Me.ToolStripSeparator22, Me.MnuAbr4ZusZ2, Me.ToolStripSeparator21, Me.MnuAbr4ZusZ3, Me.ToolStripSeparator20, Me.MnuAbr4ZusZ4, Me.ToolStripSeparator19, Me.MnuAbr4ZusZ5, Me.ToolStripSeparator18, Me.MnuAbr4ZusZ123, Me.ToolStripSeparator17, Me.MnuAbr4ZusZ234, Me.ToolStripSeparator16, Me.MnuAbr4ZusZ345})
        Me.MnuAbr4ZusZaehl15.Name = "MnuAbr4ZusZaehl15"
        Me.MnuAbr4ZusZaehl15.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusZaehl15.Text = "Liste der Zählerstände"
        '
        'MnuAbr4ZusZ1
        '
        Me.MnuAbr4ZusZ1.Name = "MnuAbr4ZusZ1"
        Me.MnuAbr4ZusZ1.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ1.Text = "Zähler 1"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ2
        '
        Me.MnuAbr4ZusZ2.Name = "MnuAbr4ZusZ2"
        Me.MnuAbr4ZusZ2.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ2.Text = "Zähler 2"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ3
        '
        Me.MnuAbr4ZusZ3.Name = "MnuAbr4ZusZ3"
        Me.MnuAbr4ZusZ3.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ3.Text = "Zähler 3"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ4
        '
        Me.MnuAbr4ZusZ4.Name = "MnuAbr4ZusZ4"
        Me.MnuAbr4ZusZ4.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ4.Text = "Zähler 4"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ5
        '
        Me.MnuAbr4ZusZ5.Name = "MnuAbr4ZusZ5"
        Me.MnuAbr4ZusZ5.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ5.Text = "Zähler 5"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ123
        '
        Me.MnuAbr4ZusZ123.Name = "MnuAbr4ZusZ123"
        Me.MnuAbr4ZusZ123.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ123.Text = "Zähler 1+2+3"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ234
        '
        Me.MnuAbr4ZusZ234.Name = "MnuAbr4ZusZ234"
        Me.MnuAbr4ZusZ234.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ234.Text = "Zähler 2+3+4"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(171, 6)
        '
        'MnuAbr4ZusZ345
        '
        Me.MnuAbr4ZusZ345.Name = "MnuAbr4ZusZ345"
        Me.MnuAbr4ZusZ345.Size = New System.Drawing.Size(174, 26)
        Me.MnuAbr4ZusZ345.Text = "Zähler 3+4+5"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(390, 6)
        '
        'MnuAbr4ZusNeueVoraus
        '
        Me.MnuAbr4ZusNeueVoraus.Name = "MnuAbr4ZusNeueVoraus"
        Me.MnuAbr4ZusNeueVoraus.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusNeueVoraus.Text = "Liste der neue Vorauszahlungen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(390, 6)
        '
        'MnuAbr4ZusRueck1234Allg
        '
        Me.MnuAbr4ZusRueck1234Allg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbr4ZusRueck1Allg, Me.ToolStripSeparator23, Me.MnuAbr4ZusRueck2Allg, Me.ToolStripSeparator24, Me.MnuAbr4ZusRueck3Allg, Me.ToolStripSeparator25, Me.MnuAbr4ZusRueck4Allg})
        Me.MnuAbr4ZusRueck1234Allg.Name = "MnuAbr4ZusRueck1234Allg"
        Me.MnuAbr4ZusRueck1234Allg.Size = New System.Drawing.Size(393, 26)
        Me.MnuAbr4ZusRueck1234Allg.Text = "Rücklagenentwicklung allgemein"
        '
        'MnuAbr4ZusRueck1Allg
        '
        Me.MnuAbr4ZusRueck1Allg.Name = "MnuAbr4ZusRueck1Allg"
        Me.MnuAbr4ZusRueck1Allg.Size = New System.Drawing.Size(242, 26)
        Me.MnuAbr4ZusRueck1Allg.Text = "MnuAbr4ZusRueck1Allg"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(239, 6)
        '
        'MnuAbr4ZusRueck2Allg
        '
        Me.MnuAbr4ZusRueck2Allg.Name = "MnuAbr4ZusRueck2Allg"
        Me.MnuAbr4ZusRueck2Allg.Size = New System.Drawing.Size(242, 26)
        Me.MnuAbr4ZusRueck2Allg.Text = "MnuAbr4ZusRueck2Allg"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(239, 6)
        '
        'MnuAbr4ZusRueck3Allg
        '
        Me.MnuAbr4ZusRueck3Allg.Name = "MnuAbr4ZusRueck3Allg"
        Me.MnuAbr4ZusRueck3Allg.Size = New System.Drawing.Size(242, 26)
        Me.MnuAbr4ZusRueck3Allg.Text = "MnuAbr4ZusRueck3Allg"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(239, 6)
        '
        'MnuAbr4ZusRueck4Allg
        '
        Me.MnuAbr4ZusRueck4Allg.Name = "MnuAbr4ZusRueck4Allg"
        Me.MnuAbr4ZusRueck4Allg.Size = New System.Drawing.Size(242, 26)
        Me.MnuAbr4ZusRueck4Allg.Text = "MnuAbr4ZusRueck4Allg"
        '
        'MnuAbr4DruStart
        '
        Me.MnuAbr4DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator4, Me.Druckerschrift, Me.ToolStripSeparator10, Me.MnuAbr4DruStartAbr, Me.ToolStripSeparator9, Me.MnuAbr4DruStartZus})
        Me.MnuAbr4DruStart.Name = "MnuAbr4DruStart"
        Me.MnuAbr4DruStart.Size = New System.Drawing.Size(73, 24)
        Me.MnuAbr4DruStart.Text = "drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(219, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(219, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(216, 6)
        '
        'MnuAbr4DruStartAbr
        '
        Me.MnuAbr4DruStartAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauAbr1, Me.ToolStripSeparator11, Me.DruckenAbr1, Me.ToolStripSeparator12, Me.DruckenAbrA})
        Me.MnuAbr4DruStartAbr.Name = "MnuAbr4DruStartAbr"
        Me.MnuAbr4DruStartAbr.Size = New System.Drawing.Size(219, 26)
        Me.MnuAbr4DruStartAbr.Text = "Abrechnungen"
        '
        'DruckvorschauAbr1
        '
        Me.DruckvorschauAbr1.Name = "DruckvorschauAbr1"
        Me.DruckvorschauAbr1.Size = New System.Drawing.Size(389, 26)
        Me.DruckvorschauAbr1.Text = "Druckvorschau für die angezeigte Abrechnung"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(386, 6)
        '
        'DruckenAbr1
        '
        Me.DruckenAbr1.Name = "DruckenAbr1"
        Me.DruckenAbr1.Size = New System.Drawing.Size(389, 26)
        Me.DruckenAbr1.Text = "angezeigte Abrechnung drucken "
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(386, 6)
        '
        'DruckenAbrA
        '
        Me.DruckenAbrA.Name = "DruckenAbrA"
        Me.DruckenAbrA.Size = New System.Drawing.Size(389, 26)
        Me.DruckenAbrA.Text = "alle Abrechnungen drucken"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(216, 6)
        '
        'MnuAbr4DruStartZus
        '
        Me.MnuAbr4DruStartZus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckvorschauZus, Me.ToolStripSeparator8, Me.DruckenZus})
        Me.MnuAbr4DruStartZus.Name = "MnuAbr4DruStartZus"
        Me.MnuAbr4DruStartZus.Size = New System.Drawing.Size(219, 26)
        Me.MnuAbr4DruStartZus.Text = "Zusatzauswertungen"
        '
        'DruckvorschauZus
        '
        Me.DruckvorschauZus.Name = "DruckvorschauZus"
        Me.DruckvorschauZus.Size = New System.Drawing.Size(180, 26)
        Me.DruckvorschauZus.Text = "Druckvorschau"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'DruckenZus
        '
        Me.DruckenZus.Name = "DruckenZus"
        Me.DruckenZus.Size = New System.Drawing.Size(180, 26)
        Me.DruckenZus.Text = "drucken"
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
        Me.MnuAnzEhtStamm.Size = New System.Drawing.Size(241, 24)
        Me.MnuAnzEhtStamm.Text = "Stammdaten Wohnung anzeigen "
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 24)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuAbr4Ende
        '
        Me.MnuAbr4Ende.Name = "MnuAbr4Ende"
        Me.MnuAbr4Ende.Size = New System.Drawing.Size(54, 24)
        Me.MnuAbr4Ende.Text = "Ende"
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
        'ListViewEhtNr
        '
        Me.ListViewEhtNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewEhtNr.FullRowSelect = True
        Me.ListViewEhtNr.GridLines = True
        Me.ListViewEhtNr.HideSelection = False
        Me.ListViewEhtNr.Location = New System.Drawing.Point(7, 58)
        Me.ListViewEhtNr.MultiSelect = False
        Me.ListViewEhtNr.Name = "ListViewEhtNr"
        Me.ListViewEhtNr.Size = New System.Drawing.Size(476, 14)
        Me.ListViewEhtNr.TabIndex = 0
        Me.ListViewEhtNr.UseCompatibleStateImageBehavior = False
        Me.ListViewEhtNr.View = System.Windows.Forms.View.Details
        '
        'ListViewIhreEinzEM
        '
        Me.ListViewIhreEinzEM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewIhreEinzEM.FullRowSelect = True
        Me.ListViewIhreEinzEM.GridLines = True
        Me.ListViewIhreEinzEM.HideSelection = False
        Me.ListViewIhreEinzEM.Location = New System.Drawing.Point(225, 272)
        Me.ListViewIhreEinzEM.MultiSelect = False
        Me.ListViewIhreEinzEM.Name = "ListViewIhreEinzEM"
        Me.ListViewIhreEinzEM.Size = New System.Drawing.Size(198, 20)
        Me.ListViewIhreEinzEM.TabIndex = 116
        Me.ListViewIhreEinzEM.UseCompatibleStateImageBehavior = False
        Me.ListViewIhreEinzEM.View = System.Windows.Forms.View.Details
        '
        'LblListViewLohnAnt
        '
        Me.LblListViewLohnAnt.BackColor = System.Drawing.Color.White
        Me.LblListViewLohnAnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewLohnAnt.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewLohnAnt.Location = New System.Drawing.Point(225, 181)
        Me.LblListViewLohnAnt.Name = "LblListViewLohnAnt"
        Me.LblListViewLohnAnt.Size = New System.Drawing.Size(133, 18)
        Me.LblListViewLohnAnt.TabIndex = 124
        Me.LblListViewLohnAnt.Text = "LblListViewLohnAnt"
        Me.LblListViewLohnAnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonListViewZusEnde
        '
        Me.ButtonListViewZusEnde.BackColor = System.Drawing.Color.White
        Me.ButtonListViewZusEnde.ForeColor = System.Drawing.Color.Black
        Me.ButtonListViewZusEnde.Location = New System.Drawing.Point(720, 92)
        Me.ButtonListViewZusEnde.Name = "ButtonListViewZusEnde"
        Me.ButtonListViewZusEnde.Size = New System.Drawing.Size(136, 28)
        Me.ButtonListViewZusEnde.TabIndex = 127
        Me.ButtonListViewZusEnde.Text = "schließen"
        Me.ButtonListViewZusEnde.UseVisualStyleBackColor = False
        '
        'ListViewZus
        '
        Me.ListViewZus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewZus.FullRowSelect = True
        Me.ListViewZus.GridLines = True
        Me.ListViewZus.HideSelection = False
        Me.ListViewZus.Location = New System.Drawing.Point(720, 67)
        Me.ListViewZus.Name = "ListViewZus"
        Me.ListViewZus.Size = New System.Drawing.Size(136, 24)
        Me.ListViewZus.TabIndex = 135
        Me.ListViewZus.UseCompatibleStateImageBehavior = False
        Me.ListViewZus.View = System.Windows.Forms.View.Details
        '
        'LblTxtAbr4Z1Hilfe
        '
        Me.LblTxtAbr4Z1Hilfe.BackColor = System.Drawing.Color.White
        Me.LblTxtAbr4Z1Hilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTxtAbr4Z1Hilfe.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTxtAbr4Z1Hilfe.Location = New System.Drawing.Point(444, 504)
        Me.LblTxtAbr4Z1Hilfe.Name = "LblTxtAbr4Z1Hilfe"
        Me.LblTxtAbr4Z1Hilfe.Size = New System.Drawing.Size(18, 20)
        Me.LblTxtAbr4Z1Hilfe.TabIndex = 136
        Me.LblTxtAbr4Z1Hilfe.Text = "?"
        Me.LblTxtAbr4Z1Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelAbr4Anzeige
        '
        Me.PanelAbr4Anzeige.AutoScroll = True
        Me.PanelAbr4Anzeige.BackColor = System.Drawing.Color.White
        Me.PanelAbr4Anzeige.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewLohnAnt)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewRueck4)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewRueck4)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewRueck3)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewRueck3)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewRueck2)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewRueck2)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewHausgeld)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewHausgeld)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewNKAbr)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewRueck1)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewRueck1)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewNKAbr)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewIhreEinzEM)
        Me.PanelAbr4Anzeige.Controls.Add(Me.ListViewIhreEinzEM)
        Me.PanelAbr4Anzeige.Controls.Add(Me.LblListViewLohnAnt)
        Me.PanelAbr4Anzeige.Location = New System.Drawing.Point(15, 75)
        Me.PanelAbr4Anzeige.Name = "PanelAbr4Anzeige"
        Me.PanelAbr4Anzeige.Size = New System.Drawing.Size(468, 349)
        Me.PanelAbr4Anzeige.TabIndex = 137
        '
        'ListViewLohnAnt
        '
        Me.ListViewLohnAnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewLohnAnt.GridLines = True
        Me.ListViewLohnAnt.HideSelection = False
        Me.ListViewLohnAnt.Location = New System.Drawing.Point(225, 209)
        Me.ListViewLohnAnt.MultiSelect = False
        Me.ListViewLohnAnt.Name = "ListViewLohnAnt"
        Me.ListViewLohnAnt.Size = New System.Drawing.Size(197, 24)
        Me.ListViewLohnAnt.TabIndex = 148
        Me.ListViewLohnAnt.UseCompatibleStateImageBehavior = False
        Me.ListViewLohnAnt.View = System.Windows.Forms.View.Details
        '
        'ListViewRueck4
        '
        Me.ListViewRueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewRueck4.FullRowSelect = True
        Me.ListViewRueck4.GridLines = True
        Me.ListViewRueck4.HideSelection = False
        Me.ListViewRueck4.Location = New System.Drawing.Point(11, 247)
        Me.ListViewRueck4.MultiSelect = False
        Me.ListViewRueck4.Name = "ListViewRueck4"
        Me.ListViewRueck4.Size = New System.Drawing.Size(190, 23)
        Me.ListViewRueck4.TabIndex = 139
        Me.ListViewRueck4.UseCompatibleStateImageBehavior = False
        Me.ListViewRueck4.View = System.Windows.Forms.View.Details
        '
        'LblListViewRueck4
        '
        Me.LblListViewRueck4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewRueck4.Location = New System.Drawing.Point(10, 227)
        Me.LblListViewRueck4.Name = "LblListViewRueck4"
        Me.LblListViewRueck4.Size = New System.Drawing.Size(191, 18)
        Me.LblListViewRueck4.TabIndex = 138
        Me.LblListViewRueck4.Text = "LblListViewRueck4"
        Me.LblListViewRueck4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewRueck3
        '
        Me.ListViewRueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewRueck3.FullRowSelect = True
        Me.ListViewRueck3.GridLines = True
        Me.ListViewRueck3.HideSelection = False
        Me.ListViewRueck3.Location = New System.Drawing.Point(11, 204)
        Me.ListViewRueck3.MultiSelect = False
        Me.ListViewRueck3.Name = "ListViewRueck3"
        Me.ListViewRueck3.Size = New System.Drawing.Size(190, 20)
        Me.ListViewRueck3.TabIndex = 137
        Me.ListViewRueck3.UseCompatibleStateImageBehavior = False
        Me.ListViewRueck3.View = System.Windows.Forms.View.Details
        '
        'LblListViewRueck3
        '
        Me.LblListViewRueck3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewRueck3.Location = New System.Drawing.Point(13, 181)
        Me.LblListViewRueck3.Name = "LblListViewRueck3"
        Me.LblListViewRueck3.Size = New System.Drawing.Size(188, 21)
        Me.LblListViewRueck3.TabIndex = 136
        Me.LblListViewRueck3.Text = "LblListViewRueck3"
        Me.LblListViewRueck3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewRueck2
        '
        Me.ListViewRueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewRueck2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewRueck2.FullRowSelect = True
        Me.ListViewRueck2.GridLines = True
        Me.ListViewRueck2.HideSelection = False
        Me.ListViewRueck2.Location = New System.Drawing.Point(9, 156)
        Me.ListViewRueck2.MultiSelect = False
        Me.ListViewRueck2.Name = "ListViewRueck2"
        Me.ListViewRueck2.Size = New System.Drawing.Size(190, 19)
        Me.ListViewRueck2.TabIndex = 135
        Me.ListViewRueck2.UseCompatibleStateImageBehavior = False
        Me.ListViewRueck2.View = System.Windows.Forms.View.Details
        '
        'LblListViewRueck2
        '
        Me.LblListViewRueck2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewRueck2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewRueck2.ForeColor = System.Drawing.Color.Black
        Me.LblListViewRueck2.Location = New System.Drawing.Point(13, 138)
        Me.LblListViewRueck2.Name = "LblListViewRueck2"
        Me.LblListViewRueck2.Size = New System.Drawing.Size(188, 15)
        Me.LblListViewRueck2.TabIndex = 134
        Me.LblListViewRueck2.Text = "LblListViewRueck2"
        Me.LblListViewRueck2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewHausgeld
        '
        Me.ListViewHausgeld.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewHausgeld.FullRowSelect = True
        Me.ListViewHausgeld.GridLines = True
        Me.ListViewHausgeld.HideSelection = False
        Me.ListViewHausgeld.Location = New System.Drawing.Point(10, 28)
        Me.ListViewHausgeld.MultiSelect = False
        Me.ListViewHausgeld.Name = "ListViewHausgeld"
        Me.ListViewHausgeld.Size = New System.Drawing.Size(203, 20)
        Me.ListViewHausgeld.TabIndex = 133
        Me.ListViewHausgeld.UseCompatibleStateImageBehavior = False
        Me.ListViewHausgeld.View = System.Windows.Forms.View.Details
        '
        'LblListViewHausgeld
        '
        Me.LblListViewHausgeld.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewHausgeld.Location = New System.Drawing.Point(11, 3)
        Me.LblListViewHausgeld.Name = "LblListViewHausgeld"
        Me.LblListViewHausgeld.Size = New System.Drawing.Size(203, 24)
        Me.LblListViewHausgeld.TabIndex = 132
        Me.LblListViewHausgeld.Text = "LblListViewHausgeld"
        Me.LblListViewHausgeld.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewNKAbr
        '
        Me.ListViewNKAbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewNKAbr.FullRowSelect = True
        Me.ListViewNKAbr.GridLines = True
        Me.ListViewNKAbr.HideSelection = False
        Me.ListViewNKAbr.Location = New System.Drawing.Point(11, 72)
        Me.ListViewNKAbr.MultiSelect = False
        Me.ListViewNKAbr.Name = "ListViewNKAbr"
        Me.ListViewNKAbr.Size = New System.Drawing.Size(205, 18)
        Me.ListViewNKAbr.TabIndex = 131
        Me.ListViewNKAbr.UseCompatibleStateImageBehavior = False
        Me.ListViewNKAbr.View = System.Windows.Forms.View.Details
        '
        'ListViewRueck1
        '
        Me.ListViewRueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewRueck1.FullRowSelect = True
        Me.ListViewRueck1.GridLines = True
        Me.ListViewRueck1.HideSelection = False
        Me.ListViewRueck1.Location = New System.Drawing.Point(11, 115)
        Me.ListViewRueck1.MultiSelect = False
        Me.ListViewRueck1.Name = "ListViewRueck1"
        Me.ListViewRueck1.Size = New System.Drawing.Size(202, 10)
        Me.ListViewRueck1.TabIndex = 130
        Me.ListViewRueck1.UseCompatibleStateImageBehavior = False
        Me.ListViewRueck1.View = System.Windows.Forms.View.Details
        '
        'LblListViewRueck1
        '
        Me.LblListViewRueck1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewRueck1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewRueck1.Location = New System.Drawing.Point(8, 93)
        Me.LblListViewRueck1.Name = "LblListViewRueck1"
        Me.LblListViewRueck1.Size = New System.Drawing.Size(206, 19)
        Me.LblListViewRueck1.TabIndex = 129
        Me.LblListViewRueck1.Text = "LblListViewRueck1"
        Me.LblListViewRueck1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewNKAbr
        '
        Me.LblListViewNKAbr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewNKAbr.Location = New System.Drawing.Point(10, 51)
        Me.LblListViewNKAbr.Name = "LblListViewNKAbr"
        Me.LblListViewNKAbr.Size = New System.Drawing.Size(198, 18)
        Me.LblListViewNKAbr.TabIndex = 128
        Me.LblListViewNKAbr.Text = "LblListViewNKAbr"
        Me.LblListViewNKAbr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewIhreEinzEM
        '
        Me.LblListViewIhreEinzEM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewIhreEinzEM.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListViewIhreEinzEM.Location = New System.Drawing.Point(225, 245)
        Me.LblListViewIhreEinzEM.Name = "LblListViewIhreEinzEM"
        Me.LblListViewIhreEinzEM.Size = New System.Drawing.Size(211, 24)
        Me.LblListViewIhreEinzEM.TabIndex = 127
        Me.LblListViewIhreEinzEM.Text = "LblListViewIhreEinzEM"
        Me.LblListViewIhreEinzEM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListViewZus
        '
        Me.LblListViewZus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblListViewZus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListViewZus.ForeColor = System.Drawing.Color.Black
        Me.LblListViewZus.Location = New System.Drawing.Point(720, 44)
        Me.LblListViewZus.Name = "LblListViewZus"
        Me.LblListViewZus.Size = New System.Drawing.Size(136, 23)
        Me.LblListViewZus.TabIndex = 138
        Me.LblListViewZus.Text = "LblListViewZus"
        Me.LblListViewZus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAbr4Oben1
        '
        Me.LblAbr4Oben1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblAbr4Oben1.ForeColor = System.Drawing.Color.Black
        Me.LblAbr4Oben1.Location = New System.Drawing.Point(12, 28)
        Me.LblAbr4Oben1.Name = "LblAbr4Oben1"
        Me.LblAbr4Oben1.Size = New System.Drawing.Size(682, 27)
        Me.LblAbr4Oben1.TabIndex = 139
        Me.LblAbr4Oben1.Text = "LblAbr4Oben1"
        Me.LblAbr4Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupAbr4RechNrJN
        '
        Me.GroupAbr4RechNrJN.BackColor = System.Drawing.Color.White
        Me.GroupAbr4RechNrJN.Controls.Add(Me.TxtAbr4RechNr)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.LblGroupAbr4RechNr)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.LblGroupAbr4RechNrJNHilfe)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.RadioAbr4RechNrN)
        Me.GroupAbr4RechNrJN.Controls.Add(Me.RadioAbr4RechNrJ)
        Me.GroupAbr4RechNrJN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupAbr4RechNrJN.Location = New System.Drawing.Point(514, 468)
        Me.GroupAbr4RechNrJN.Name = "GroupAbr4RechNrJN"
        Me.GroupAbr4RechNrJN.Size = New System.Drawing.Size(181, 100)
        Me.GroupAbr4RechNrJN.TabIndex = 32
        Me.GroupAbr4RechNrJN.TabStop = False
        Me.GroupAbr4RechNrJN.Text = "Rechnungs-Nr."
        '
        'TxtAbr4RechNr
        '
        Me.TxtAbr4RechNr.AcceptsReturn = True
        Me.TxtAbr4RechNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAbr4RechNr.Location = New System.Drawing.Point(14, 63)
        Me.TxtAbr4RechNr.Name = "TxtAbr4RechNr"
        Me.TxtAbr4RechNr.Size = New System.Drawing.Size(141, 25)
        Me.TxtAbr4RechNr.TabIndex = 3
        '
        'LblGroupAbr4RechNr
        '
        Me.LblGroupAbr4RechNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblGroupAbr4RechNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroupAbr4RechNr.Location = New System.Drawing.Point(12, 39)
        Me.LblGroupAbr4RechNr.Name = "LblGroupAbr4RechNr"
        Me.LblGroupAbr4RechNr.Size = New System.Drawing.Size(163, 20)
        Me.LblGroupAbr4RechNr.TabIndex = 3
        Me.LblGroupAbr4RechNr.Text = "lfd. Rechnungs-Nr. ab"
        Me.LblGroupAbr4RechNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGroupAbr4RechNrJNHilfe
        '
        Me.LblGroupAbr4RechNrJNHilfe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGroupAbr4RechNrJNHilfe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroupAbr4RechNrJNHilfe.Location = New System.Drawing.Point(137, 16)
        Me.LblGroupAbr4RechNrJNHilfe.Name = "LblGroupAbr4RechNrJNHilfe"
        Me.LblGroupAbr4RechNrJNHilfe.Size = New System.Drawing.Size(32, 18)
        Me.LblGroupAbr4RechNrJNHilfe.TabIndex = 2
        Me.LblGroupAbr4RechNrJNHilfe.Text = "?"
        Me.LblGroupAbr4RechNrJNHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioAbr4RechNrN
        '
        Me.RadioAbr4RechNrN.Checked = True
        Me.RadioAbr4RechNrN.Location = New System.Drawing.Point(66, 18)
        Me.RadioAbr4RechNrN.Name = "RadioAbr4RechNrN"
        Me.RadioAbr4RechNrN.Size = New System.Drawing.Size(65, 21)
        Me.RadioAbr4RechNrN.TabIndex = 1
        Me.RadioAbr4RechNrN.TabStop = True
        Me.RadioAbr4RechNrN.Text = "Nein"
        Me.RadioAbr4RechNrN.UseVisualStyleBackColor = True
        '
        'RadioAbr4RechNrJ
        '
        Me.RadioAbr4RechNrJ.Location = New System.Drawing.Point(6, 18)
        Me.RadioAbr4RechNrJ.Name = "RadioAbr4RechNrJ"
        Me.RadioAbr4RechNrJ.Size = New System.Drawing.Size(54, 21)
        Me.RadioAbr4RechNrJ.TabIndex = 0
        Me.RadioAbr4RechNrJ.Text = "Ja"
        Me.RadioAbr4RechNrJ.UseVisualStyleBackColor = True
        '
        'H5PAbr4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(887, 607)
        Me.Controls.Add(Me.GroupAbr4RechNrJN)
        Me.Controls.Add(Me.LblAbr4Oben1)
        Me.Controls.Add(Me.LblListViewZus)
        Me.Controls.Add(Me.PanelAbr4Anzeige)
        Me.Controls.Add(Me.LblTxtAbr4Z1Hilfe)
        Me.Controls.Add(Me.ListViewZus)
        Me.Controls.Add(Me.ButtonListViewZusEnde)
        Me.Controls.Add(Me.ListViewEhtNr)
        Me.Controls.Add(Me.GroupAbr4LohnAntJN)
        Me.Controls.Add(Me.GroupAbr4IhreZaehlerJN)
        Me.Controls.Add(Me.ButtonAbr4Zurueck)
        Me.Controls.Add(Me.GroupAbr4IhrAnsprechDruJN)
        Me.Controls.Add(Me.GroupAbr4NeueVorausJN)
        Me.Controls.Add(Me.GroupAbr4IhreEinzJN)
        Me.Controls.Add(Me.CboAbr4Banken)
        Me.Controls.Add(Me.TxtAbr4Z4)
        Me.Controls.Add(Me.TxtAbr4Z3)
        Me.Controls.Add(Me.TxtAbr4Z2)
        Me.Controls.Add(Me.TxtAbr4Z1)
        Me.Controls.Add(Me.LblAbr4Banken)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(169, 138)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MinimizeBox = False
        Me.Name = "H5PAbr4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "H5PAbr4   Abrechnung"
        Me.GroupAbr4LohnAntJN.ResumeLayout(False)
        Me.GroupAbr4IhreZaehlerJN.ResumeLayout(False)
        Me.GroupAbr4IhrAnsprechDruJN.ResumeLayout(False)
        Me.GroupAbr4IhrAnsprechDruJN.PerformLayout()
        Me.GroupAbr4NeueVorausJN.ResumeLayout(False)
        Me.GroupAbr4IhreEinzJN.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.PanelAbr4Anzeige.ResumeLayout(False)
        Me.GroupAbr4RechNrJN.ResumeLayout(False)
        Me.GroupAbr4RechNrJN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
