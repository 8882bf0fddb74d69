Partial Class H5PSolla
    Inherits System.Windows.Forms.Form

    Friend WithEvents MnuAusKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAbrWPla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSich As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSichSich1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuSichSich2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSolla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblListViewAnzeigeEhtNr As System.Windows.Forms.Label
    Friend WithEvents LblListViewAnzeigeEhtNrHilfe As System.Windows.Forms.Label
    Friend WithEvents LblSollaFertig As System.Windows.Forms.Label
    Friend WithEvents MnuBuchSollKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewObjNr As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnzeigeEhtNr As System.Windows.Forms.ListView
  Friend WithEvents LblListViewObjNrHilfe As System.Windows.Forms.Label
  Friend WithEvents ButtonAnzeigeNeu As System.Windows.Forms.Button
  Friend WithEvents ListViewBuTexte As System.Windows.Forms.ListView
  Friend WithEvents MnuAnzEhtStamm As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MnuAnzEhtKtoAuszug As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MnuAnsicht As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MnuAnsichtBsBackColor As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents MnuAnsichtBsFontFelder As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents MnuAnsichtBsFontMenus As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MnuAnzStObj As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents MnuAusVermo As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents MnuBuchAltDatLoe As System.Windows.Forms.ToolStripMenuItem
End Class
