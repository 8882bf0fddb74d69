Partial Class H5PBuLoe
    Inherits System.Windows.Forms.Form
#Region "Windows-Form-Designer generierter Code"

    Friend WithEvents DTPAlleSollBis As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPAlleSollVon As System.Windows.Forms.DateTimePicker

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStVKto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuStEht As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStAnz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStWordgO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuStTermigO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBuchSolla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchSollO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchSollm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchZahl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBuchLoe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAusJour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinzM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusAusl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusKaut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusObjAu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusEinUeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusVorSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMwSt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusKonto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldogO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusSaldoaO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuAusMahn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrManA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbrAbr As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
