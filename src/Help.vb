''' <summary>
''' Stand-in for System.Windows.Forms.Help.ShowPopup, whose member shows nothing under Mono 6.8.
''' The help spots call Help.ShowPopup as written; on Windows this hands on to the real member.
''' Under Mono it shows the caption in a small borderless window whose top centre stands at the
''' given screen point, as Windows places its popup, until the next click or key press.
''' </summary>
Friend Class Help
    Implements IMessageFilter

    Private Shared Offen As Help
    Private ReadOnly Fenster As New Popup

    Public Shared Sub ShowPopup(ByVal parent As Control, ByVal caption As String, ByVal location As Point)
        If Type.GetType("Mono.Runtime") Is Nothing Then
            System.Windows.Forms.Help.ShowPopup(parent, caption, location)
            Exit Sub
        End If
        If Offen IsNot Nothing Then Offen.Schliessen()
        Offen = New Help
        Dim Text As New Label With {.Text = caption, .AutoSize = True, .Padding = New Padding(6), .Location = New Point(1, 1),
                                    .BackColor = SystemColors.Info, .ForeColor = SystemColors.InfoText}
        With Offen.Fenster
            .FormBorderStyle = FormBorderStyle.None
            .ShowInTaskbar = False
            .TopMost = True
            .StartPosition = FormStartPosition.Manual
            .Controls.Add(Text)
            .BackColor = SystemColors.WindowFrame
            .ClientSize = Text.PreferredSize + New Size(2, 2)
            Dim Bereich As Rectangle = Screen.FromPoint(location).WorkingArea
            .Location = New Point(Math.Max(Bereich.Left, Math.Min(location.X - .Width \ 2, Bereich.Right - .Width)),
                                  Math.Max(Bereich.Top, Math.Min(location.Y, Bereich.Bottom - .Height)))
        End With
        Application.AddMessageFilter(Offen)
        Offen.Fenster.Show(parent.FindForm())
    End Sub

    Private Sub Schliessen()
        Application.RemoveMessageFilter(Me)
        Fenster.Close()
        If Offen Is Me Then Offen = Nothing
    End Sub

    ' Key down and mouse button down anywhere in the program close the popup; the message itself
    ' goes on to its window.
    Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Select Case m.Msg
            Case &H100, &H104, &H201, &H204, &H207
                Schliessen()
        End Select
        Return False
    End Function

    ' A popup without caption: Mono then shows it without the window manager's frame.
    Private Class Popup
        Inherits Form

        Protected Overrides ReadOnly Property CreateParams As CreateParams
            Get
                Dim Werte As CreateParams = MyBase.CreateParams
                Werte.Style = Werte.Style Or &H80000000
                Return Werte
            End Get
        End Property

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property
    End Class
End Class
