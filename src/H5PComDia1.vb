Option Strict Off
Option Explicit On
''' <summary>
''' Colour and font dialog of the Ansicht menus. HComDia1 names what is changed: "HF" background
''' colour, "FE" field font, "ME" menu font, "DS" printer font. The choice is saved in the system
''' record H6DSYS and set on the start window, from which every form and print routine takes
''' its colour and fonts. The dialog runs in Load, so the caller's next line sees the choice.
''' </summary>
Friend Class H5PComDia1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColorDialog1 As New ColorDialog
    Friend WithEvents FontDialog1 As New FontDialog

    Private Sub H5PComDia1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
10:     Try
            SubSys6Open()
            SubSys6GetH()
20:
            Select Case HComDia1
                Case "HF"
                    ColorDialog1.Color = Color.FromArgb(HSysBsBackColorR, HSysBsBackColorG, HSysBsBackColorB)
                    If ColorDialog1.ShowDialog() = DialogResult.OK Then
                        HSysBsBackColorR = ColorDialog1.Color.R
                        HSysBsBackColorG = ColorDialog1.Color.G
                        HSysBsBackColorB = ColorDialog1.Color.B
                        SubSys6PutH()
                        Haus6Start.BackColor = Color.FromArgb(HSysBsBackColorR, HSysBsBackColorG, HSysBsBackColorB)
                    End If
                Case "FE"
                    FontDialog1.Font = Haus6Start.LblBsFontFelder.Font
                    If FontDialog1.ShowDialog() = DialogResult.OK Then
                        HSysBsFontNameFelder = FontDialog1.Font.Name
                        HSysBsFontSizeFelder = FontDialog1.Font.Size
                        HSysBsFontBoldFelder = FontDialog1.Font.Bold
                        HSysBsFontItalicFelder = FontDialog1.Font.Italic
                        SubSys6PutH()
                    End If
                Case "ME"
                    ' SubSys6GetH keeps menu sizes of 8 to 11 only.
                    FontDialog1.MinSize = 8
                    FontDialog1.MaxSize = 11
                    FontDialog1.Font = Haus6Start.LblBsFontMenus.Font
                    If FontDialog1.ShowDialog() = DialogResult.OK Then
                        HSysBsFontNameMenus = FontDialog1.Font.Name
                        HSysBsFontSizeMenus = CDec(FontDialog1.Font.Size)
                        HSysBsFontBoldMenus = FontDialog1.Font.Bold
                        HSysBsFontItalicMenus = FontDialog1.Font.Italic
                        SubSys6PutH()
                    End If
                Case "DS"
                    FontDialog1.Font = Haus6Start.LblDruSchriftFontStandard.Font
                    If FontDialog1.ShowDialog() = DialogResult.OK Then
                        HSysDruFontName = FontDialog1.Font.Name
                        HSysDruFontSize = FontDialog1.Font.Size
                        HSysDruFontBold = FontDialog1.Font.Bold
                        HSysDruFontItalic = FontDialog1.Font.Italic
                        SubSys6PutH()
                    End If
            End Select
30:
            FileClose(DNr6Sys)
            ' The start window's labels carry the fonts that SubBsFelderAkt and the print
            ' routines read.
            SubFontBsDruBilden()
            Me.Close()

        Catch ex As Exception
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".Load !" & vbCrLf & "Fehlerzeile = " & Err.Erl
            SubFehlermeldung()
            FileClose()
            End
        End Try
    End Sub
End Class
