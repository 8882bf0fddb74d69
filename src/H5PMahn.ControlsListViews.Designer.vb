Partial Class H5PMahn
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeiteEinrichten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Druckerschrift As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Druckvorschau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblMahnNurMonatAnzNeuHilfe As System.Windows.Forms.Label
    Friend WithEvents LblMahnNurVortraegeAnzNeuHilfe As System.Windows.Forms.Label
    Friend WithEvents LblMahnAlleAnzNeuHilfe As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonMahnAlleAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonMahnNurVortraegeAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonMahnNurMonatAnzNeu As System.Windows.Forms.Button
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeige As System.Windows.Forms.ListView
    Friend WithEvents ListViewEhtNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewKontoauszug As System.Windows.Forms.ListView
    Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblMahnUeb1 As System.Windows.Forms.Label
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
End Class
