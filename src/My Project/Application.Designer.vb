Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.HAUS6Test.Haus6Start
        End Sub
    End Class
End Namespace
