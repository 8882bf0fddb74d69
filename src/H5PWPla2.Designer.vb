Partial Class H5PWPla2
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuWPla2Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.LblWPla2Oben1 = New System.Windows.Forms.Label
        Me.LblWPla2Oben2 = New System.Windows.Forms.Label
        Me.ListViewVKtoNr = New System.Windows.Forms.ListView
        Me.PanelWPla2Eingabe = New System.Windows.Forms.FlowLayoutPanel
        Me.LblWPla2Neu = New System.Windows.Forms.Label
        Me.TxtWPla2Neu = New System.Windows.Forms.TextBox
        Me.ButtonWPla2Sp = New System.Windows.Forms.Button
        Me.ButtonWPla2Zurueck = New System.Windows.Forms.Button
        Me.ButtonWPla2Vor = New System.Windows.Forms.Button
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnzStObj, Me.MnuWPla2Ende})
        Me.MnuAnzStObj.Text = "Stammdaten Haus anzeigen"
        Me.MnuWPla2Ende.Text = "Ende"
        Me.LblWPla2Oben1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblWPla2Oben1.Height = 24
        Me.LblWPla2Oben1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblWPla2Oben2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblWPla2Oben2.Height = 48
        Me.LblWPla2Oben2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ListViewVKtoNr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewVKtoNr.View = System.Windows.Forms.View.Details
        Me.ListViewVKtoNr.FullRowSelect = True
        Me.ListViewVKtoNr.HideSelection = False
        Me.PanelWPla2Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelWPla2Eingabe.Height = 40
        Me.PanelWPla2Eingabe.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblWPla2Neu, Me.TxtWPla2Neu, Me.ButtonWPla2Sp, Me.ButtonWPla2Zurueck, Me.ButtonWPla2Vor})
        Me.LblWPla2Neu.Text = "Ausgaben neu EUR"
        Me.LblWPla2Neu.Size = New System.Drawing.Size(180, 28)
        Me.LblWPla2Neu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TxtWPla2Neu.Size = New System.Drawing.Size(150, 28)
        Me.TxtWPla2Neu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ButtonWPla2Sp.Text = "speichern"
        Me.ButtonWPla2Sp.Size = New System.Drawing.Size(120, 30)
        Me.ButtonWPla2Zurueck.Text = "zurück"
        Me.ButtonWPla2Zurueck.Size = New System.Drawing.Size(120, 30)
        Me.ButtonWPla2Vor.Text = "weiter"
        Me.ButtonWPla2Vor.Size = New System.Drawing.Size(120, 30)
        Me.Controls.Add(Me.ListViewVKtoNr)
        Me.Controls.Add(Me.PanelWPla2Eingabe)
        Me.Controls.Add(Me.LblWPla2Oben2)
        Me.Controls.Add(Me.LblWPla2Oben1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "H5PWPla2"
        Me.Text = "WPla2 Wirtschaftsplan"
    End Sub
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuWPla2Ende As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblWPla2Oben1 As System.Windows.Forms.Label
    Friend WithEvents LblWPla2Oben2 As System.Windows.Forms.Label
    Friend WithEvents ListViewVKtoNr As System.Windows.Forms.ListView
    Friend WithEvents PanelWPla2Eingabe As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LblWPla2Neu As System.Windows.Forms.Label
    Friend WithEvents TxtWPla2Neu As System.Windows.Forms.TextBox
    Friend WithEvents ButtonWPla2Sp As System.Windows.Forms.Button
    Friend WithEvents ButtonWPla2Zurueck As System.Windows.Forms.Button
    Friend WithEvents ButtonWPla2Vor As System.Windows.Forms.Button
End Class
