Imports System.Threading
Imports System.Collections.Concurrent

' Runs each test's code on one STA thread, as the program runs on its one UI thread, and answers
' the message boxes the program shows, keeping their texts for the test to read.
Friend Module Program
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Worker As Thread
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of MsgBoxResult)
    ' Sets a colour, font or file dialog's choice while it is open; the dialog is then confirmed.
    Public OnDialog As Action(Of Form)
    Private WithEvents Watch As System.Windows.Forms.Timer

    ' Starts the program's own start window on a fresh data folder and leaves it open.
    Public Function Start() As Haus6Start
        Dim folder = Path.Combine(Path.GetTempPath(), "haus6test", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("ProgramData", folder)
        Messages.Clear()
        Answers.Clear()
        OnDialog = Nothing
        Return Reopen()
    End Function

    ' Opens the start window again on the same data folder, so that it lists what was written.
    Public Function Reopen() As Haus6Start
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        CloseFiles()
        Dim s = Global.HAUS6Test.My.MyProject.Forms.Haus6Start
        s.Show()
        Application.DoEvents()
        Return s
    End Function

    ' FileClose() as the program calls it: the Visual Basic run time keeps the file numbers of each
    ' assembly apart, so a FileClose written in the tests would not close the program's files.
    Public Sub CloseFiles()
        GetType(FileSystem).GetMethod("CloseAllFiles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static,
            Nothing, {GetType(Reflection.Assembly)}, Nothing).Invoke(Nothing, {GetType(Haus6Start).Assembly})
    End Sub

    ' A FileClose written in a test closes the program's files too.
    Public Sub FileClose(ParamArray fileNumbers() As Integer)
        CloseFiles()
    End Sub

    Public Sub Run(body As Action)
        If Worker Is Nothing Then
            Worker = New Thread(AddressOf WorkLoop)
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.IsBackground = True
            Worker.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub WorkLoop()
        Watch = New System.Windows.Forms.Timer With {.Interval = 50}
        Watch.Start()
        For Each a In Work.GetConsumingEnumerable()
            a()
        Next
    End Sub

    Private Sub Watch_Tick(sender As Object, e As EventArgs) Handles Watch.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If f.GetType().Name = "MessageBoxForm" Then
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(field?.GetValue(f)))
                Console.Error.WriteLine("MsgBox: " & Messages(Messages.Count - 1))
                Dim answer = If(Answers.Count > 0, Answers.Dequeue(), MsgBoxResult.Ok)
                f.DialogResult = CType(answer, DialogResult)
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing AndAlso f.GetType().Namespace = "System.Windows.Forms" Then
                OnDialog(f)
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub
End Module
