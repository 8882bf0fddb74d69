' Both buttons hand PrintDocument1 to a dialog and start printing only when that dialog returns
' OK, and every print run begins by setting SZ to zero in the BeginPrint handler.
Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Private Sub Druckvorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Druckvorschau.Click

        PrintPreviewDialog1.Document = PrintDocument1
        ' Places the preview window at 10,10 with width HW900 and height HH540.
        PrintPreviewDialog1.SetBounds(10, 10, HW900, HH540)
        If PrintPreviewDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drucken.Click

114:    Try
            PrintDialog1.Document = PrintDocument1
            ' Lets the user print a selection, a page range or to a file.
            PrintDialog1.AllowSelection = True
            PrintDialog1.AllowPrintToFile = True
            PrintDialog1.AllowSomePages = True
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                PrintDocument1.Print()
            End If

        Catch ex As Exception
            '--- Fehlermeldung ---
            HSubFehlerText1 = "Fehler In der Routine " & Me.Name & ".MnuObj1Drucken !" & vbCrLf & "Fehlerzeile = " & Err.Erl

            SubFehlermeldung()
            ' After the message, FileClose closes all open files and End stops the whole
            ' application.
            FileClose()
            End
        End Try

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        SZ = 0
    End Sub

End Class
