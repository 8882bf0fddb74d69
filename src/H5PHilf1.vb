Option Strict Off
Option Explicit On
''' <summary>
''' Help window of the start window's menu "Hilf1" (shown in edition "M" only): it shows the
''' program name and the last help text the program set in Hilfe.
''' </summary>
Friend Class H5PHilf1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As New MenuStrip
    Friend WithEvents MnuHilf1Ende As New ToolStripMenuItem("Ende")
    Friend WithEvents TxtHilf1Anzeige As New TextBox

    Private Sub H5PHilf1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MenuStrip1.Items.Add(MnuHilf1Ende)
        TxtHilf1Anzeige.Multiline = True
        TxtHilf1Anzeige.ReadOnly = True
        TxtHilf1Anzeige.ScrollBars = ScrollBars.Vertical
        TxtHilf1Anzeige.Dock = DockStyle.Fill
        TxtHilf1Anzeige.Font = Haus6Start.LblBsFontFelder.Font
        TxtHilf1Anzeige.Text = HProgBez & vbCrLf & vbCrLf & Hilfe
        Controls.Add(TxtHilf1Anzeige)
        Controls.Add(MenuStrip1)
        Me.Icon = Haus6Start.Icon
        Me.Text = "H5PHilf1  Hilfe " & HProgBez
    End Sub

    Private Sub MnuHilf1Ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHilf1Ende.Click
        Me.Close()
    End Sub
End Class
